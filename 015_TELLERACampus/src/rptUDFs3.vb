' Styles each detail row of a report of user-defined field values, marking values changed since a
' cutoff date. The caller sets HighlightUDFChanges and HistoryDateSince before the report renders.
' Detail1_Format then runs for each row, reading the row's deleted flag, modified date and ID. It
' picks one of four Arial 8pt styles for txtValue: red italic for changed rows, with strikeout
' added for deleted rows. Any exception goes to Functions.ErrorHandler, so one failed row does not
' stop the report.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LocalList
Imports TELLERA.Common.DataAccess

Public Class rptUDFs3

#Region " MemberVariables "
    ''' <summary>
    ''' When False, Detail1_Format leaves txtValue's style untouched.
    ''' </summary>
    Private _HighlightUDFChanges As Boolean
    ''' <summary>
    ''' Cutoff for "recent"; left at Nothing, it is Date.MinValue and no history date filter is
    ''' applied.
    ''' </summary>
    Private _HistoryDateSince As Date
#End Region

#Region " Public Properties "
    Public Property HighlightUDFChanges() As Boolean
        Get
            Return _HighlightUDFChanges
        End Get
        Set(ByVal Value As Boolean)
            _HighlightUDFChanges = Value
        End Set
    End Property
    Public Property HistoryDateSince() As Date
        Get
            Return _HistoryDateSince
        End Get
        Set(ByVal Value As Date)
            _HistoryDateSince = Value
        End Set
    End Property
#End Region

#Region " Page Events "
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        Try
            If Me.HighlightUDFChanges Then
                ' Deleted rows always get strikeout; the cutoff only decides between red italic
                ' and the normal colour.
                If Me.txtDeleted.Value = 1 Then
                    If Me.txtDateModified.Value >= Me.HistoryDateSince Then
                        Me.HighlightFieldStrikeout(txtValue)
                    Else
                        Me.UnhighlightFieldStrikeout(txtValue)
                    End If
                Else
                    Dim dvHistory As DataView = Common.LocalList.History(Common.Constants.ParentType.UserDefinedField, CInt(Me.txtID.Value), False)
                    If Me.HistoryDateSince <> Nothing Then
                        ' Appends with AND when History already supplied a filter, so that filter
                        ' is kept rather than replaced.
                        If dvHistory.RowFilter = String.Empty Then
                            ' DataView date literals use #MM/dd/yyyy# syntax, so the invariant
                            ' culture keeps parsing independent of the user's locale.
                            dvHistory.RowFilter = "Date >= #" & ConvertAuditDate(Me.HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                        Else
                            dvHistory.RowFilter &= " AND Date >= #" & ConvertAuditDate(Me.HistoryDateSince).ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#"
                        End If
                    End If
                    ' The row is red if it was modified since the cutoff, or else if any filtered
                    ' history row exists. For example, with a 1 March cutoff, modified 15 Feb and
                    ' a history entry on 5 March, Count = 1 and the row is highlighted.
                    If Me.txtDateModified.Value >= Me.HistoryDateSince Then
                        Me.HighlightField(txtValue)
                    Else
                        If dvHistory.Count > 0 Then
                            Me.HighlightField(txtValue)
                        Else
                            Me.UnhighlightField(txtValue)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region " Private Functions "
    ''' <summary>
    ''' Every helper sets both font and colour, so no style carries over from a previous row.
    ''' </summary>
    Private Sub HighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New Font("Arial", 8!, System.Drawing.FontStyle.Italic)
        ctl.ForeColor = Color.Red
    End Sub
    Private Sub HighlightFieldStrikeout(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New Font("Arial", 8!, System.Drawing.FontStyle.Italic Or System.Drawing.FontStyle.Strikeout)
        ctl.ForeColor = Color.Red
    End Sub
    Private Sub UnhighlightField(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New Font("Arial", 8!, System.Drawing.FontStyle.Regular)
        ctl.ForeColor = SystemColors.ControlText
    End Sub
    Private Sub UnhighlightFieldStrikeout(ByVal ctl As DataDynamics.ActiveReports.TextBox)
        ctl.Font = New Font("Arial", 8!, System.Drawing.FontStyle.Strikeout)
        ctl.ForeColor = SystemColors.ControlText
    End Sub
#End Region

End Class
