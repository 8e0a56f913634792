' Formats each detail row of a report of user-defined field values, marking changes when
' HighlightUDFChanges is set. Deleted fields always get strikeout, in red italic only if deleted
' on or after HistoryDateSince. Other rows are red italic when modified since that date; otherwise
' only the value turns red when its history has entries from that date on. Both properties are
' read in Detail1_Format, so set them before the report runs.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalList

''' <summary>
''' Displays the UDFs for a given record.
''' </summary>
Public Class rptUDFs

	' A boolean that determines whether to show the history of UDF changes
	Public Property HighlightUDFChanges() As Boolean
	''' <summary>
	''' Cutoff for recent changes; left at Nothing, every row compares as recent and no history
	''' filter is added.
	''' </summary>
	Public Property HistoryDateSince() As Date

	''' <summary>
	''' Runs once per row and changes nothing when HighlightUDFChanges is False.
	''' </summary>
	Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
		Try
			If HighlightUDFChanges Then
				' If field was deleted.
				If txtDeleted.Value = 1 Then
					' If action occurred between the report date range.
					If txtDateModified.Value >= HistoryDateSince Then
						HighlightFieldStrikeout(txtField)
						HighlightFieldStrikeout(txtValue)
					Else
						UnhighlightFieldStrikeout(txtField)
						UnhighlightFieldStrikeout(txtValue)
					End If
				Else
					Dim historydv As DataView = History(ParentType.UserDefinedFieldValue, CInt(txtID.Value), False)
					If HistoryDateSince <> Nothing Then
						If historydv.RowFilter = String.Empty Then
							' The invariant MM/dd/yyyy form inside # delimiters keeps the DataView
							' date filter independent of the current culture.
							historydv.RowFilter = "Date >= #" & HistoryDateSince.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
						Else
							' Appends with AND so an existing filter still applies.
							historydv.RowFilter &= " AND Date >= #" & HistoryDateSince.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
						End If
					End If

					' If action occurred between the report date range.
					If txtDateModified.Value >= HistoryDateSince Then
						HighlightField(txtField)
						HighlightField(txtValue)
					Else
						' If field was changed at some point.
						If historydv.Count > 0 Then
							' Older row that has history since the cutoff: only the value is
							' marked.
							UnhighlightField(txtField)
							HighlightField(txtValue)
						Else
							UnhighlightField(txtField)
							UnhighlightField(txtValue)
						End If
					End If
				End If
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub
	''' <summary>
	''' Each helper sets the whole font to Arial 8 and the colour, so every branch overrides what an
	''' earlier row left on the control.
	''' </summary>
	Private Sub HighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
		ctl.Font = New Drawing.Font("Arial", 8, FontStyle.Italic)
		ctl.ForeColor = Color.Red
	End Sub
	Private Sub HighlightFieldStrikeout(ByVal ctl As DataDynamics.ActiveReports.TextBox)
		ctl.Font = New Drawing.Font("Arial", 8, FontStyle.Italic Or FontStyle.Strikeout)
		ctl.ForeColor = Color.Red
	End Sub
	Private Sub UnhighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
		ctl.Font = New Drawing.Font("Arial", 8, FontStyle.Regular)
		ctl.ForeColor = SystemColors.ControlText
	End Sub
	Private Sub UnhighlightFieldStrikeout(ByVal ctl As DataDynamics.ActiveReports.TextBox)
		ctl.Font = New Drawing.Font("Arial", 8, FontStyle.Strikeout)
		ctl.ForeColor = SystemColors.ControlText
	End Sub
End Class
