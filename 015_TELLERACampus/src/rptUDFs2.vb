' Prints each user-defined field's name and value in a two-column layout. For each row, a nested
' rptUDFs3 subreport is attached for the child rows that point back to it. When
' HighlightUDFChanges is on, txtValue is restyled to mark values that changed or were deleted
' since HistoryDateSince. The caller must set a DataView as DataSource and set both change
' properties before the report runs, because Format reads them for every row and passes them down
' to each child report.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document


''' <summary>
''' Fields flow across then down in two columns, with dependent fields shown in rptUDFs3 below their
''' parent.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Public Class rptUDFs2
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The change properties keep their default values until the caller sets them after
    ''' construction.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptUDFs2))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.txtField = New DataDynamics.ActiveReports.TextBox
        Me.txtValue = New DataDynamics.ActiveReports.TextBox
        Me.txtID = New DataDynamics.ActiveReports.TextBox
        Me.txtDateModified = New DataDynamics.ActiveReports.TextBox
        Me.txtDeleted = New DataDynamics.ActiveReports.TextBox
        Me.subDependentUDFs = New DataDynamics.ActiveReports.SubReport
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDateModified, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDeleted, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.CanShrink = True
        Me.Detail1.ColumnCount = 2
        Me.Detail1.ColumnDirection = DataDynamics.ActiveReports.ColumnDirection.AcrossDown
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtField, Me.txtValue, Me.txtID, Me.txtDateModified, Me.txtDeleted, Me.subDependentUDFs})
        Me.Detail1.Height = 0.4062499!
        Me.Detail1.KeepTogether = True
        Me.Detail1.Name = "Detail1"
        '
        'txtField
        '
        Me.txtField.DataField = "Field"
        Me.txtField.Height = 0.1875!
        Me.txtField.Left = 0!
        Me.txtField.Name = "txtField"
        Me.txtField.Style = "font-size: 8pt; font-weight: bold"
        Me.txtField.Text = "Field"
        Me.txtField.Top = 0!
        Me.txtField.Width = 2.052!
        '
        'txtValue
        '
        Me.txtValue.DataField = "Value"
        Me.txtValue.Height = 0.1875!
        Me.txtValue.Left = 2.125!
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Style = "font-size: 8pt"
        Me.txtValue.Text = "Value"
        Me.txtValue.Top = 0!
        Me.txtValue.Width = 1.948!
        '
        'txtID
        '
        Me.txtID.DataField = "ID"
        Me.txtID.Height = 0.1875!
        Me.txtID.Left = 3.604!
        Me.txtID.Name = "txtID"
        Me.txtID.Style = "color: Red; font-size: 8pt"
        Me.txtID.Text = "ID"
        Me.txtID.Top = 0!
        Me.txtID.Visible = False
        Me.txtID.Width = 0.469!
        '
        'txtDateModified
        '
        Me.txtDateModified.DataField = "DateModified"
        Me.txtDateModified.Height = 0.1875!
        Me.txtDateModified.Left = 3.073!
        Me.txtDateModified.Name = "txtDateModified"
        Me.txtDateModified.Style = "color: Red; font-size: 8pt"
        Me.txtDateModified.Text = "DateModified"
        Me.txtDateModified.Top = 0!
        Me.txtDateModified.Visible = False
        Me.txtDateModified.Width = 0.469!
        '
        'txtDeleted
        '
        Me.txtDeleted.DataField = "Deleted"
        Me.txtDeleted.Height = 0.1875!
        Me.txtDeleted.Left = 2.552!
        Me.txtDeleted.Name = "txtDeleted"
        Me.txtDeleted.Style = "color: Red; font-size: 8pt"
        Me.txtDeleted.Text = "Deleted"
        Me.txtDeleted.Top = 0!
        Me.txtDeleted.Visible = False
        Me.txtDeleted.Width = 0.469!
        '
        'subDependentUDFs
        '
        Me.subDependentUDFs.CloseBorder = False
        Me.subDependentUDFs.Height = 0.1875!
        Me.subDependentUDFs.Left = 0!
        Me.subDependentUDFs.Name = "subDependentUDFs"
        Me.subDependentUDFs.Report = Nothing
        Me.subDependentUDFs.ReportName = "SubReport1"
        Me.subDependentUDFs.Top = 0.207!
        Me.subDependentUDFs.Width = 4.073!
        '
        'rptUDFs2
        '
        Me.MasterReport = False
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 8.5!
        Me.Sections.Add(Me.Detail1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtField, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtValue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDateModified, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDeleted, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)

    End Sub


#End Region

    Private WithEvents txtField As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtValue As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' txtID, txtDateModified and txtDeleted are hidden in the layout; they exist so Format can
    ''' read the row's ID, modification date and deleted flag.
    ''' </summary>
    Private WithEvents txtID As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDateModified As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDeleted As DataDynamics.ActiveReports.TextBox
    Private WithEvents subDependentUDFs As DataDynamics.ActiveReports.SubReport
#Region " Changes Properties "

    ''' <summary>
    ''' Defaults to False, so no highlighting happens unless the caller sets it.
    ''' </summary>
    Private _HighlightUDFChanges As Boolean

    Public Property HighlightUDFChanges() As Boolean
        Get
            Return _HighlightUDFChanges

        End Get
        Set(ByVal Value As Boolean)
            _HighlightUDFChanges = Value

        End Set
    End Property

    ''' <summary>
    ''' Left at the default Date, it adds no date cutoff to the history filter.
    ''' </summary>
    Private _HistoryDateSince As Date

    Public Property HistoryDateSince() As Date
        Get
            Return _HistoryDateSince

        End Get
        Set(ByVal Value As Date)
            _HistoryDateSince = Value

        End Set
    End Property

#End Region

    ''' <summary>
    ''' Runs once per detail row, and the same controls are reused for every row, so the subreport
    ''' and the value style are set again each time.
    ''' </summary>
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        Try
            ' Cleared so that the children of a previous row are not shown again.
            subDependentUDFs.Report = Nothing
            ' The subreport is hidden unless children are found; with CanShrink on the section,
            ' rows without children can take less height.
            subDependentUDFs.Visible = False
            Dim dvLinkedEntities As DataView
            ' Built on the whole table rather than the report's own view, so only the child filter
            ' applies.
            dvLinkedEntities = New DataView(CType(MyBase.DataSource, DataView).Table)
            ' A null UDFTypeID makes this filter invalid; the exception goes to ErrorHandler and
            ' the rest of this row's formatting is skipped.
            dvLinkedEntities.RowFilter = "ParentUDFID = " & Me.Fields("UDFTypeID").Value & " AND IsChild = 1"
            If dvLinkedEntities.Count > 0 Then
                ' A new instance is made for each row because each subreport gets its own filtered
                ' data source.
                Dim rpt As New rptUDFs3
                ' The child report gets the same change settings, so nested rows are judged
                ' against the same cutoff.
                rpt.HighlightUDFChanges = Me.HighlightUDFChanges
                rpt.HistoryDateSince = Me.HistoryDateSince
                rpt.DataSource = dvLinkedEntities
                subDependentUDFs.Report = rpt
                subDependentUDFs.Visible = True
            End If

            ' When this is off, no style helper runs, so txtValue keeps the style it was designed
            ' with.
            If Me.HighlightUDFChanges Then
                ' Deleted values are always struck out; red italic is added only when DateModified
                ' is on or after HistoryDateSince.
                If Me.txtDeleted.Value = 1 Then
                    If Me.txtDateModified.Value >= HistoryDateSince Then
                        HighlightFieldStrikeout(Me.txtValue)
                    Else
                        UnhighlightFieldStrikeout(Me.txtValue)
                    End If
                Else
                    'Show changed UDF field
                    Dim dvUDFHistory As DataView = LocalList.History(ParentType.UserDefinedAttribute, CInt(Me.txtID.Value), False)
                    ' If HistoryDateSince is left at the default date, the history is not filtered
                    ' by date, so any history entry highlights the value.
                    If HistoryDateSince <> Nothing Then
                        ' Appends to the filter History already set instead of replacing it.
                        If dvUDFHistory.RowFilter = String.Empty Then
                            ' A # date literal in a DataView filter is read as month/day/year, so
                            ' it is formatted with the invariant culture to keep the machine's
                            ' locale from changing its meaning.
                            dvUDFHistory.RowFilter = "Date >= #" & TELLERA.Common.Globals.Functions.ConvertAuditDate(HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                        Else
                            'the history data is stored in local time
                            dvUDFHistory.RowFilter += " AND Date >= #" & TELLERA.Common.Globals.Functions.ConvertAuditDate(HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                        End If
                    End If

                    ' Highlighted if the value itself, or any history entry for it, falls on or
                    ' after HistoryDateSince.
                    If Me.txtDateModified.Value >= HistoryDateSince Then
                        ' The DateModified test comes first, so the history lookup result is only
                        ' consulted when the value itself is older than the cutoff.
                        HighlightField(Me.txtValue)
                    Else
                        ' The count reflects History's own filter plus the date condition added
                        ' above.
                        If dvUDFHistory.Count > 0 Then
                            HighlightField(Me.txtValue)
                        Else
                            UnhighlightField(Me.txtValue)
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            ' Because the subreport is cleared first, a failure before it is attached leaves the
            ' row without children. A failure during styling leaves txtValue with whatever style
            ' the previous row set.
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Each style helper sets both font and colour, so the last one called fully decides the row's
    ''' look.
    ''' </summary>
    Private Sub HighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ' The helpers use the same 8pt size as the designer layout, so a highlighted value keeps
        ' the row's size.
        ctl.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Italic)
        ctl.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub HighlightFieldStrikeout(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New System.Drawing.Font("Arial", 8, (System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Strikeout))
        ctl.ForeColor = System.Drawing.Color.Red

    End Sub

    Private Sub UnhighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
        ' This resets to the system text colour and a regular font, which undoes a highlight left
        ' over from a previous row.
        ctl.ForeColor = System.Drawing.SystemColors.ControlText

    End Sub

    Private Sub UnhighlightFieldStrikeout(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ' Strikeout without red marks a deleted value whose change is older than HistoryDateSince.
        ctl.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Strikeout)
        ctl.ForeColor = System.Drawing.SystemColors.ControlText

    End Sub

End Class
