' Lays out the per-order detail section of a setup worksheet as report events fire: time and
' quantity formats are set at start, an order with no rows is cancelled, each group header builds
' its heading from the category type, and each detail row adjusts its text, layout and font. The
' group header handler decides whether the following detail rows are visible, so its setting
' carries over to every row in that group. Detail_Format then reads the same category type to
' prefix activity times, show or hide quantity, and reposition notes.
Imports TELLERA.Common.Globals

Public Class rptSetupWorksheet_Details

    Private Sub rptSetupWorksheet_Details_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Me.txtSOStartTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
        Me.txtSOEndTime.OutputFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
        ' Quantity shows two decimals here, and Detail_Format later passes its text through
        ' Functions.TrimDecimal.
        Me.txtQuantity.OutputFormat = "f2"
    End Sub

    Private Sub rptSetupWorksheet_Details_NoData(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.NoData
        ' Cancelling on NoData stops the report from running when there are no rows.
        Me.Cancel()
    End Sub

    Private Sub ghSOID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghSOID.Format
        Try
            ' Visibility is reset for every group, because the CAT branch can hide the detail and
            ' that setting would otherwise carry into the next group.
            Me.Detail.Visible = True
            Select Case Me.txtCatType.Value.ToString
                Case "CAT"
                    ' A null end time picks the "at" wording: "Lunch - Buffet" starting 12:00
                    ' gives "Lunch - Buffet at 12:00", and with an end of 13:00 it gives "Lunch -
                    ' Buffet from 12:00 to 13:00".
                    If Functions.IsNull(Me.Fields.Item("SOEndTime").Value) Then
                        'Category - serve type at start time
                        Me.txtSOHeader.Text = Me.txtCategoryDescription.Value & " - " & Me.txtServeTypeDescription.Value & " at " & Format(Me.txtSOStartTime.Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
                    Else
                        'Category - serve type from start to end time
                        Me.txtSOHeader.Text = Me.txtCategoryDescription.Value & " - " & Me.txtServeTypeDescription.Value & " from " & Format(Me.txtSOStartTime.Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " to " & Format(Me.txtSOEndTime.Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
                    End If
                    ' Only CAT groups check this setting to decide whether their detail rows
                    ' print.
                    If Variables.TELLERASettings.IncludeCateringDetailsOnSetupWorksheet Then
                        Me.Detail.Visible = True
                    Else
                        Me.Detail.Visible = False
                    End If
                ' RSO builds the same heading as CAT but always leaves the detail visible.
                Case "RSO"
                    If Functions.IsNull(Me.Fields.Item("SOEndTime").Value) Then
                        'Category - serve type at start time
                        Me.txtSOHeader.Text = Me.txtCategoryDescription.Value & " - " & Me.txtServeTypeDescription.Value & " at " & Format(Me.txtSOStartTime.Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
                    Else
                        'Category - serve type from start to end time
                        Me.txtSOHeader.Text = Me.txtCategoryDescription.Value & " - " & Me.txtServeTypeDescription.Value & " from " & Format(Me.txtSOStartTime.Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " to " & Format(Me.txtSOEndTime.Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime)
                    End If
                Case Else
                    ' Any other category type shows only the category description, with no times.
                    Me.txtSOHeader.Text = Me.txtCategoryDescription.Value

            End Select
        Catch ex As Exception
            ' Exceptions go to Functions.ErrorHandler rather than leaving the event handler.
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' ACT rows with a start time get the time put in front of the description: start 9:00
            ' and end 10:30 on "Setup" gives "9:00 - 10:30 Setup".
            If Me.txtCatType.Value = "ACT" AndAlso Not Functions.IsNull(Me.Fields.Item("ActStartTime").Value) Then
                If Functions.IsNull(Me.Fields.Item("ActEndTime").Value) Then
                    Me.txtResourceDescription.Text = Format(Me.Fields.Item("ActStartTime").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " " & Me.txtResourceDescription.Text
                Else
                    Me.txtResourceDescription.Text = Format(Me.Fields.Item("ActStartTime").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " - " & Format(Me.Fields.Item("ActEndTime").Value, TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime) & " " & Me.txtResourceDescription.Text
                End If
            End If
            Select Case Me.txtCatType.Value.ToString
                ' Quantity is shown only for these four category types.
                Case "RES", "RSO", "CAT", "ROM"
                    Me.txtQuantity.Visible = True
                Case Else
                    Me.txtQuantity.Visible = False

            End Select
            ' NOT rows hide the description, move the notes into its place and shrink the section;
            ' all other rows put the notes under the description at the fixed left offset 0.708.
            If Me.txtCatType.Value = "NOT" Then
                Me.txtResourceDescription.Visible = False
                Me.txtNotes.Top = Me.txtResourceDescription.Top
                Me.txtNotes.Left = Me.txtResourceDescription.Left
                Me.Detail.SizeToFit()
            Else
                Me.txtResourceDescription.Visible = True
                Me.txtNotes.Top = txtResourceDescription.Top + txtResourceDescription.Height
                Me.txtNotes.Left = 0.708!
            End If
            ' An empty quantity is left as it is and is not passed to TrimDecimal.
            If Me.txtQuantity.Text <> String.Empty Then
                Me.txtQuantity.Text = Functions.TrimDecimal(Me.txtQuantity.Text)
            End If

            'Highlight
            If Me.txtHighlight.Text <> String.Empty Then
                ' A non-empty highlight makes the description bold at 8 points, using the font
                ' family of txtHighlight.
                Me.txtResourceDescription.Font = New Drawing.Font(Me.txtHighlight.Font.FontFamily, 8, Drawing.FontStyle.Bold)
            Else
                Me.txtResourceDescription.Font = New Drawing.Font(Me.txtHighlight.Font.FontFamily, 8)
            End If
            ' The quantity takes the same font so the two stay matched.
            Me.txtQuantity.Font = Me.txtResourceDescription.Font

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


End Class
