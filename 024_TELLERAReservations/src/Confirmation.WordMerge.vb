' Fills a stored Word template with values from this confirmation's header row and detail rows,
' driving Word through late-bound COM automation. The template bytes are written to a temp file,
' and placeholders of the form <<Label>> are replaced in place. An optional booking table is then
' built at a marker, and user-defined field values are substituted before the file is saved. The
' saved file may be recorded as an attachment and opened for the user. HeaderData needs at least
' one row, and DetailData's RowFilter is rewritten for each step and left at its last value.
Imports System.Drawing.Printing
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Reports

Partial Public Class Confirmation
    Inherits TELLERA.Common.BaseObjects.ReportSetup

    ''' <summary>
    ''' Merges the template identified by intID into a temp file. blnSuppressLocation drops the room
    ''' column from the booking table, and blnSaveAsAttachment with intAttachmentTypeID stores the
    ''' result against the reservation. Any failure ends in Functions.ErrorHandler, so no exception
    ''' reaches the caller.
    ''' </summary>
    Public Sub GenerateWordMergeDocument(ByVal intID As Integer, ByVal blnSuppressLocation As Boolean, ByVal blnSaveAsAttachment As Boolean, ByVal intAttachmentTypeID As Integer)
        Try
            Dim wmd As TELLERA.Configuration.WordMergeDocument

            wmd = New TELLERA.Configuration.WordMergeDocument
            wmd.Load(intID)

            ' Only the first header row feeds the merge; later rows are ignored.
            Dim drv As DataRowView = Me.HeaderData(0)

            Dim objFile() As Byte = wmd.StoredFile

            ' The temp path plus the template's own file name is reused on every merge of the same
            ' template, and WriteAllBytes with append False overwrites any earlier copy.
            Dim strFile As String = TELLERAUser.TempFilePath & wmd.FileName

            My.Computer.FileSystem.WriteAllBytes(strFile, objFile, False)

            Dim objWord As Object
            Dim objNew As Object
            ' Starting at Nothing lets the inner Catch tell whether a document was ever opened
            ' before it tries to close one.
            objNew = Nothing

            Try

                objWord = CreateObject("Word.Application")
                objWord.Visible = False
                objWord.Documents.Open(strFile)

                objNew = objWord.ActiveDocument
                ' Each token is built from a configurable title with '*' and '^' stripped, so a
                ' title of "Group*" gives "<<Group>>". Replace:=2 replaces every occurrence, and
                ' Nz turns a null field into an empty string so the token is removed rather than
                ' left behind.
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.GroupTitleSingular.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("GroupName"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.GroupTitleSingular.Replace("*", String.Empty).Replace("^", String.Empty) & "EmailAddress>>", ReplaceWith:=Functions.Nz(drv("GroupEmailAddress"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.FirstContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("Contact"), String.Empty), Replace:=2)
                ' Title and label are joined with no separator, so "Contact" and "Phone" give
                ' "<<ContactPhone>>". The second phone label is filled from the Fax column.
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.FirstContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & TELLERASettings.DefaultPhone1Label.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("Phone"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.FirstContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & TELLERASettings.DefaultPhone2Label.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("Fax"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.FirstContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & "EmailAddress>>", ReplaceWith:=Functions.Nz(drv("EmailAddress"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.SecondContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("AltContact"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.SecondContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & TELLERASettings.DefaultPhone1Label.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("AltPhone"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.SecondContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & TELLERASettings.DefaultPhone2Label.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("AltFax"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.SecondContactTitle.Replace("*", String.Empty).Replace("^", String.Empty) & "EmailAddress>>", ReplaceWith:=Functions.Nz(drv("AltEmailAddress"), String.Empty), Replace:=2)
                ' These tokens are fixed text; <<CityStateZip>> and <<Country>> take the Address3
                ' and Address4 columns.
                objNew.Content.Find.Execute(FindText:="<<Address1>>", ReplaceWith:=Functions.Nz(drv("Address1"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<Address2>>", ReplaceWith:=Functions.Nz(drv("Address2"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<CityStateZip>>", ReplaceWith:=Functions.Nz(drv("Address3"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<Country>>", ReplaceWith:=Functions.Nz(drv("Address4"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.BillingReferenceTitleSingular.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("BillingReference"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.PONumberTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("PONumber"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<ReservationEventName>>", ReplaceWith:=Functions.Nz(drv("EventName"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.SalespersonTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("Salesperson"), String.Empty), Replace:=2)

                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.EventCoordinatorTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("EventCoordinator"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<ReservationStatus>>", ReplaceWith:=Functions.Nz(drv("StatusDescription"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<ReservationEventType>>", ReplaceWith:=Functions.Nz(drv("EventTypeDescription"), String.Empty), Replace:=2)

                objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.SalesCategoryTitleSingular.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv("SalesCategoryDescription"), String.Empty), Replace:=2)
                ' Booking dates use the user's short-date-plus-day format.
                objNew.Content.Find.Execute(FindText:="<<FirstBooking>>", ReplaceWith:=Format(Functions.Nz(drv.Item("FirstBooking"), String.Empty), TELLERAUser.FormatDateShortPlusDay), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<LastBooking>>", ReplaceWith:=Format(Functions.Nz(drv.Item("LastBooking"), String.Empty), TELLERAUser.FormatDateShortPlusDay), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<EstimatedCount>>", ReplaceWith:=Functions.Nz(drv("EstimatedCount"), String.Empty), Replace:=2)
                objNew.Content.Find.Execute(FindText:="<<ActualCount>>", ReplaceWith:=Functions.Nz(drv("ActualCount"), String.Empty), Replace:=2)

                ' The first row of record type 990 supplies the subtotal, formatted with its own
                ' leading and trailing currency symbols. When no such row exists, the token stays
                ' in the document unchanged.
                DetailData.RowFilter = "RecordType = 990"
                If DetailData.Count > 0 Then
                    objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.ConfirmationSubTotalTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Format(Functions.Nz(DetailData(0).Item("Amount"), 0), Functions.CurrencyFormat(DetailData(0).Item("Symbol"), DetailData(0).Item("TrailingSymbol"))), Replace:=2)
                End If

                ' Record type 999 supplies the grand total in the same way.
                DetailData.RowFilter = "RecordType = 999"
                If DetailData.Count > 0 Then
                    objNew.Content.Find.Execute(FindText:="<<" & TELLERASettings.ConfirmationGrandTotalTitle.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Format(Functions.Nz(DetailData(0).Item("Amount"), 0), Functions.CurrencyFormat(DetailData(0).Item("Symbol"), DetailData(0).Item("TrailingSymbol"))), Replace:=2)
                End If


                ' Execute returns True only when the marker exists, so templates without
                ' <<BookingList>> get no table.
                If objNew.Content.Find.Execute(FindText:="<<BookingList>>") Then
                    ' Running Find on a Range moves that range onto the match, so the table added
                    ' below takes the marker's place.
                    Dim objWordTable As Object = objNew.Range
                    With objWordTable.Find
                        .ClearFormatting()
                        .Text = "<<BookingList>>"
                        .Execute()
                    End With
                    ' Record type 210 rows are bookings; the table gets one row per booking plus a
                    ' header row.
                    DetailData.RowFilter = "RecordType = 210"

                    ' Six columns are always created even when fewer are used. For example, with
                    ' one time zone and location suppressed, Status lands in column 4 and columns
                    ' 5 and 6 stay blank.
                    Dim objTable As Object = objNew.Tables.Add(Range:=objWordTable, NumRows:=DetailData.Count + 1, NumColumns:=6)


                    objTable.Cell(1, 1).Range.Text = "Date"
                    objTable.Cell(1, 2).Range.Text = "Start"
                    objTable.Cell(1, 3).Range.Text = "End"

                    ' column and tzColumn stay 0 when their data is not shown, and that zero is
                    ' what the loop and the width settings test before writing.
                    Dim column As Integer
                    Dim tzColumn As Integer

                    ' Layout by case: with multiple time zones and location shown, TZ is 4, room
                    ' is 5 and status is 6; with one zone and location shown, room is 4 and status
                    ' is 5.
                    If drv("MultipleTimeZones") Then
                        objTable.Cell(1, 4).Range.Text = "TZ"
                        tzColumn = 4
                    End If

                    If blnSuppressLocation = False Then
                        If drv("MultipleTimeZones") Then
                            objTable.Cell(1, 5).Range.Text = TELLERASettings.RoomTitleSingular
                            column = 5
                        Else
                            objTable.Cell(1, 4).Range.Text = TELLERASettings.RoomTitleSingular
                            column = 4
                        End If
                    End If

                    ' One of the four branches always sets statusColumn, so Status always sits
                    ' after whichever of TZ and room are present.
                    Dim statusColumn As Integer
                    If drv("MultipleTimeZones") Then
                        If blnSuppressLocation Then
                            objTable.Cell(1, 5).Range.Text = "Status"
                            statusColumn = 5
                        Else
                            objTable.Cell(1, 6).Range.Text = "Status"
                            statusColumn = 6
                        End If
                    Else
                        If blnSuppressLocation Then
                            objTable.Cell(1, 4).Range.Text = "Status"
                            statusColumn = 4
                        Else
                            objTable.Cell(1, 5).Range.Text = "Status"
                            statusColumn = 5
                        End If
                    End If


                    ' Row 1 holds the headings, so data starts at row 2.
                    Dim row As Integer = 2


                    For Each drDetail As DataRowView In DetailData
                        objTable.Cell(row, 1).Range.Text = Format(drDetail.Item("BookingDate"), TELLERAUser.FormatDateShortPlusDay)

                        objTable.Cell(row, 2).Range.Text = Format(drDetail.Item("TimeEventStart"), TELLERAUser.FormatTime)
                        objTable.Cell(row, 3).Range.Text = Format(drDetail.Item("TimeEventEnd"), TELLERAUser.FormatTime)

                        If tzColumn <> 0 Then
                            objTable.Cell(row, tzColumn).Range.Text = Functions.Nz(drDetail.Item("TimeZone"), String.Empty)
                        End If

                        If column <> 0 Then
                            ' Building code and room are joined with a single space.
                            objTable.Cell(row, column).Range.Text = drDetail.Item("BuildingCode") & " " & drDetail.Item("Room")
                        End If

                        If statusColumn <> 0 Then
                            objTable.Cell(row, statusColumn).Range.Text = drDetail.Item("Status")
                        End If
                        row += 1
                    Next

                    ' Bolding happens after filling so it applies to the heading text just
                    ' written.
                    objTable.Rows.Item(1).Range.Font.Bold = True

                    ' Widths are set in points; for example, 1.25 inches becomes 90 points.
                    objTable.Columns.Item(1).Width = objWord.InchesToPoints(1.25)
                    objTable.Columns.Item(2).Width = objWord.InchesToPoints(0.75)
                    objTable.Columns.Item(3).Width = objWord.InchesToPoints(0.75)

                    If tzColumn <> 0 Then
                        objTable.Columns.Item(tzColumn).Width = objWord.InchesToPoints(0.5)
                    End If

                    If column <> 0 Then
                        objTable.Columns.Item(column).Width = objWord.InchesToPoints(2.25)
                    End If

                    If statusColumn <> 0 Then
                        objTable.Columns.Item(statusColumn).Width = objWord.InchesToPoints(1.25)
                    End If

                End If


                ' Holds the DisplayText of the most recent type 140 row, which names the group for
                ' the type 150 values that follow it.
                Dim strGroup As String = String.Empty


                ' This relies on each 140 row coming before its 150 rows in the view's order. A
                ' 150 row met before any 140 row builds the token "<<UDF:>>". For example, group
                ' "Dietary" and value "Vegan" replace "<<UDF:Dietary>>" with "Vegan".
                DetailData.RowFilter = "RecordType IN (140, 150)"
                For Each drv140 As DataRowView In DetailData
                    If drv140("RecordType") = "140" Then
                        strGroup = drv140("DisplayText")
                    Else
                        objNew.Content.Find.Execute(FindText:="<<UDF:" & strGroup.Replace("*", String.Empty).Replace("^", String.Empty) & ">>", ReplaceWith:=Functions.Nz(drv140("DisplayText"), String.Empty), Replace:=2)
                    End If
                Next

                ' Saving before closing means the attachment and the viewer both use the merged
                ' file, not the raw template.
                objNew.Save()
                objNew.Close()

                If blnSaveAsAttachment Then
                    ' The attachment is parented to this reservation under the proposal attachment
                    ' parent type.
                    Dim attProposal As Attachment = New Attachment(TELLERA.Common.Constants.ParentType.ProposalAttachment, Me.intReservationID)

                    ' This takes the text after the last backslash. For "C:\Temp\Conf.docx" (17
                    ' characters), InStrRev gives 8, so the start is 9 and the length is 17 - 8 =
                    ' 9, which yields "Conf.docx". With no backslash, the start is 1 and the whole
                    ' path is kept.
                    Dim intStartGetDoc As Integer = InStrRev(strFile, "\") + 1
                    Dim strActualFileName As String = Mid(strFile, intStartGetDoc, (strFile.Length - (intStartGetDoc - 1)))

                    attProposal.Description = wmd.Description
                    attProposal.FileName = strActualFileName
                    ' The attachment points at the temp file written above.
                    attProposal.StoredFilePath = strFile
                    attProposal.AttachmentTypeID = intAttachmentTypeID


                    attProposal.Save()
                End If


                ' Process.Start opens the merged file with its associated application. The prompt
                ' only appears after a save that did not throw.
                If MessageBox.Show("Word Merge Successful! Do you wish to view the Document?", "Word Merge", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    Process.Start(strFile)
                End If

            Catch exB1 As Exception
                ' Closes the document opened above, if any, before passing the error to the outer
                ' handler.
                If objNew IsNot Nothing Then objNew.Close()
                Throw exB1
            End Try

        Catch ex As Exception
            ' Every failure from loading, writing, automation or saving ends here, and the method
            ' simply returns afterward.
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
