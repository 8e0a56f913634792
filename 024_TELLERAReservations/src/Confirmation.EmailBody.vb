' Builds the body of a reservation confirmation email in two forms, appending to a caller-supplied
' StringBuilder. The HTML form writes an optional stored header message, the first department
' row's name, address and phone lines, and a title. It then writes a two-column table that pairs
' the reservation's contact, group and address lines with header fields drawn one at a time from
' GetNextHeaderField, then the booking details from Functions.GetDetailsHTML, and an optional
' footer message. The plain-text form lays out the DetailData rows for the reservation in
' fixed-width columns between the same optional messages. Both methods pass any exception to
' ErrorHandler, leaving whatever was already appended in the builder.
#Region " Imports "
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Enumerations
Imports TELLERA.Common.BaseObjects
Imports TELLERA.DataAccess
Imports TELLERA.Outlook
Imports TELLERA.QueryRequestDtos
#End Region

Partial Public Class Confirmation
    Inherits ReportSetup

#Region " Form Declarations "
#End Region

#Region " Form / Control Events "

    ''' <summary>
    ''' Appends the HTML body for the reservation in drv. A message id of 0 skips that header or
    ''' footer. When blnUseDevExpressConfirmation is set and the loaded message has HTML text, that
    ''' HTML is used; otherwise the plain message text is used, with each line feed turned into a
    ''' BR.
    ''' </summary>
    Public Sub GetDetailHTMLBody(ByRef strText As System.Text.StringBuilder, ByVal drv As DataRowView, ByVal intEmailHeaderMessage As Integer, ByVal intEmailFooterMessage As Integer, ByVal blnSuppressPricing As Boolean, ByVal strTitle As String, ByVal blnUseDevExpressConfirmation As Boolean)

        Try
            Dim objMessage As TELLERA.Configuration.Message = New TELLERA.Configuration.Message

            ' The same Message object is loaded again for the footer further down, so no state
            ' from the header message is needed after this block.
            If Not intEmailHeaderMessage = 0 Then
                objMessage.Load(intEmailHeaderMessage)
                If blnUseDevExpressConfirmation AndAlso Not objMessage.HTMLMessage = String.Empty Then
                    strText.Append("<DIV>" & objMessage.HTMLMessage & "</DIV><BR>")
                Else
                    ' The plain message text goes in as is, without RemoveHTMLTags, with each line
                    ' feed turned into a BR.
                    strText.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & objMessage.Message.Replace(Microsoft.VisualBasic.vbLf, "<BR>") & "</DIV><BR>")
                End If
            End If

            ' Only the first row of dvwDepartment is read. If that view is empty, this throws and
            ' the Catch below runs, so the body stops after the header message.
            Dim drvDept As DataRowView = dvwDepartment.Item(0)
            ' Each department line is written only when it is non-null and non-empty, so missing
            ' address lines leave no blank centred rows.
            If TELLERA.Common.Globals.Functions.Nz(drvDept.Item("Department"), String.Empty).ToString.Length > 0 Then
                strText.Append("<DIV style=""FONT-SIZE: 12pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(drvDept.Item("Department").ToString) & "</DIV>" & vbLf)
            End If
            If TELLERA.Common.Globals.Functions.Nz(drvDept.Item("Address1"), String.Empty).ToString.Length > 0 Then
                strText.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(drvDept.Item("Address1").ToString) & "</DIV>" & vbLf)
            End If
            If TELLERA.Common.Globals.Functions.Nz(drvDept.Item("Address2"), String.Empty).ToString.Length > 0 Then
                strText.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(drvDept.Item("Address2").ToString) & "</DIV>" & vbLf)
            End If
            If TELLERA.Common.Globals.Functions.Nz(drvDept.Item("Address3"), String.Empty).ToString.Length > 0 Then
                strText.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(drvDept.Item("Address3").ToString) & "</DIV>" & vbLf)
            End If
            If TELLERA.Common.Globals.Functions.Nz(drvDept.Item("Address4"), String.Empty).ToString.Length > 0 Then
                strText.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(drvDept.Item("Address4").ToString) & "</DIV>" & vbLf)
            End If
            If TELLERA.Common.Globals.Functions.Nz(drvDept.Item("Phone"), String.Empty).ToString.Length > 0 Then
                strText.Append("<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(drvDept.Item("Phone").ToString) & "</DIV>" & vbLf)
            End If

            strText.Append("<BR>" & vbLf)

            strText.Append("<DIV style=""FONT-SIZE: 14pt; FONT-FAMILY: Arial; TEXT-ALIGN: center"">" & RemoveHTMLTags(strTitle) & "</DIV>" & vbLf)
            strText.Append("<BR>" & vbLf)

            'if any of these fields contains data, the header table will be created.
            Dim strHeaderFieldName As String = String.Empty
            Dim strHeaderFieldValue As String = String.Empty
            Dim lstHeaderFields As New List(Of TELLERA.Common.Constants.DepartmentHeaderField)

            strText.Append("<TABLE style=""width: 100%"">" & vbLf)
            strText.Append("<TBODY>" & vbLf)
            strText.Append("<TR>" & vbLf)
            ' The first table row is a bold underlined heading: the configured group title on the
            ' left and the reservation number on the right.
            strText.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;BORDER-BOTTOM: black thin solid;"">" & RemoveHTMLTags(TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular) & "</TD>" & vbLf)
            strText.Append("<TD style=""FONT-WEIGHT: bold; FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;BORDER-BOTTOM: black thin solid;"">Reservation: " & drv("ReservationID") & "</TD>" & vbLf)
            strText.Append("</TR>" & vbLf)

			' Only this first call passes True. Every later call goes through the three-argument
			' overload, which passes False. Each call sets the name and value by reference, and an
			' empty name means no field is left.
			GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv, True)
            ' The row is written if either side has content. With no contact but a header field,
            ' the left cell is empty. With neither, the row is skipped.
            If TELLERA.Common.Globals.Functions.Nz(drv.Item("Contact"), String.Empty).ToString.Length > 0 OrElse strHeaderFieldName <> String.Empty Then
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;"">" & RemoveHTMLTags(drv.Item("Contact").ToString) & "</TD>" & vbLf)
                ' The header field name and value are joined into one cell as returned, without
                ' RemoveHTMLTags.
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
            End If

            GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
            If TELLERA.Common.Globals.Functions.Nz(drv.Item("GroupName"), String.Empty).ToString.Length > 0 OrElse strHeaderFieldName <> String.Empty Then
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;"">" & RemoveHTMLTags(drv.Item("GroupName").ToString) & "</TD>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
            End If


            ' For the address lines, a header field is pulled only when the address line exists.
            ' Fields not used here are left for the loop that follows.
            If TELLERA.Common.Globals.Functions.Nz(drv.Item("Address1"), String.Empty).ToString.Length > 0 Then
                GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;"">" & RemoveHTMLTags(drv.Item("Address1").ToString) & "</TD>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
            End If

            If TELLERA.Common.Globals.Functions.Nz(drv.Item("Address2"), String.Empty).ToString.Length > 0 Then
                GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;"">" & RemoveHTMLTags(drv.Item("Address2").ToString) & "</TD>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
            End If

            If TELLERA.Common.Globals.Functions.Nz(drv.Item("Address3"), String.Empty).ToString.Length > 0 Then
                GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;"">" & RemoveHTMLTags(drv.Item("Address3").ToString) & "</TD>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
            End If

            If TELLERA.Common.Globals.Functions.Nz(drv.Item("Address4"), String.Empty).ToString.Length > 0 Then
                GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;"">" & RemoveHTMLTags(drv.Item("Address4").ToString) & "</TD>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
            End If

            ' Writes each remaining header field in its own row with an empty left cell, until
            ' GetNextHeaderField returns an empty name.
            GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
            Do While strHeaderFieldName <> String.Empty
                strText.Append("<TR>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;padding-left: 25px;""></TD>" & vbLf)
                strText.Append("<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">" & strHeaderFieldName & strHeaderFieldValue.ToString & "</TD>" & vbLf)
                strText.Append("</TR>" & vbLf)
                GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv)
            Loop


            strText.Append("</TBODY>" & vbLf)
            strText.Append("</TABLE>" & vbLf)

            strText.Append("<BR>" & vbLf)

            'Add the booking details
            Functions.GetDetailsHTML(strText, drv("ReservationID"), 0, dvwDetail, blnSuppressPricing, True, True, blnUseDevExpressConfirmation)


            ' The footer is built the same way as the header, with a BR before the DIV instead of
            ' after it.
            If Not intEmailFooterMessage = 0 Then
                objMessage.Load(intEmailFooterMessage)
                If blnUseDevExpressConfirmation AndAlso Not objMessage.HTMLMessage = String.Empty Then
                    strText.Append("<BR><DIV>" & objMessage.HTMLMessage & "</DIV>")
                Else
                    strText.Append("<BR><DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">" & objMessage.Message.Replace(Microsoft.VisualBasic.vbLf, "<BR>") & "</DIV>")
                End If
            End If

        Catch ex As System.Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Appends a plain-text body for the reservation in drv, with right-aligned numbers in fixed
    ''' columns. Description text starts at column 0. Quantity ends at column 100. When pricing is
    ''' shown, Price ends at 110 and Amount at 120.
    ''' </summary>
    Public Sub GetDetailPlainTextBody(ByRef strText As System.Text.StringBuilder, ByVal drv As DataRowView, ByVal intEmailHeaderMessage As Integer, ByVal intEmailFooterMessage As Integer, ByVal blnSuppressPricing As Boolean)

        Try

            Dim strTemp As String = String.Empty
            Dim strField As String
            Dim i As Integer
            Dim intLoadInd As Integer

            Dim objMessage As TELLERA.Configuration.Message = New TELLERA.Configuration.Message

            If Not intEmailHeaderMessage = 0 Then
                objMessage.Load(intEmailHeaderMessage)
                ' The header message is followed by one blank line before the reservation number
                ' and group lines.
                strTemp = objMessage.Message & vbCrLf & vbCrLf
            End If

            strTemp = strTemp & _
                "Reservation No: " & drv("ReservationID") & vbCrLf & _
                TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & ": " & drv("GroupName") & vbCrLf & vbCrLf

            strText.Append(strTemp)

            strField = "Bookings / Details"
            If blnSuppressPricing Then
                ' "Bookings / Details" is 18 characters, so Space(90 - 18 + 2) gives 74 spaces and
                ' "Quantity" ends at column 100. With pricing, 5 spaces plus "Price" ends at 110,
                ' and 4 spaces plus "Amount" ends at 120. intLoadInd sets the dash rule to the
                ' same width.
                strField = strField & Space(90 - strField.Length + 2) & "Quantity" & vbCrLf
                intLoadInd = 100
            Else
                strField = strField & Space(90 - strField.Length + 2) & "Quantity" & Space(5) & "Price" & Space(4) & "Amount" & vbCrLf
                intLoadInd = 120
            End If

            For i = 1 To intLoadInd
                strField = strField & "-"
            Next

            strField = strField & vbCrLf

            Dim sort, header_break As Boolean
            Dim lenAmount, start As Integer
            Dim strIndentField As String

            ' Only the detail rows for this reservation are kept. The filter stays on DetailData
            ' after this method returns.
            DetailData.RowFilter = "ReservationID = " & drv("ReservationID")

            ' The loop reuses the drv parameter, so from here drv is the current detail row, not
            ' the reservation row that was passed in.
            For Each drv In DetailData
                If sort Then
                    strText.Append(vbCrLf & strField)
                    sort = False
                End If

                ' On the first row only, the column heading is written right away, unless that
                ' row's RecordType is 800. In that case the row prints first, and sort makes the
                ' heading appear, after a blank line, before the second row. If the 800 row is the
                ' only row, no heading is written.
                If Not header_break Then
                    If drv("RecordType") = 800 Then
                        sort = True
                    Else
                        strText.Append(strField)
                    End If
                    header_break = True
                End If

                ' Indent width is the chosen column times a step: IndentValue × 5, or TextLeft ×
                ' 15 when IndentValue is not positive. If neither is positive, the result is 0
                ' spaces. For example, IndentValue 2 gives 10 spaces, and TextLeft 1 gives 15.
                If drv("IndentValue") > 0 Then
                    strIndentField = "IndentValue"
                    start = 5
                ElseIf drv("TextLeft") > 0 Then
                    strIndentField = "TextLeft"
                    start = 15
                Else
                    strIndentField = "IndentValue"
                    start = 0
                End If

                ' Notes rows and the listed record types repeat the indent after each line feed,
                ' so wrapped text stays aligned. Type 210 is indented only on its first line.
                ' Every other type is cut to 95 characters, indent included.
                If drv("NotesCategory") <> 0 Then
                    strTemp = Space(drv(strIndentField) * start) & drv("DisplayText").ToString.Replace(vbLf, vbLf & Space(drv(strIndentField) * start))
                Else
                    Select Case drv("RecordType")
                        Case 210
                            strTemp = Space(drv(strIndentField) * start) & drv("DisplayText")
                        Case 110, 130, 250, 270, 330, 350, 420, 800, 1000
                            strTemp = Space(drv(strIndentField) * start) & drv("DisplayText").ToString.Replace(vbLf, vbLf & Space(drv(strIndentField) * start))
                        Case Else
                            strTemp = Mid(Space(drv(strIndentField) * start) & drv("DisplayText"), 1, 95)
                    End Select
                End If

                ' Each value is padded on the left so it ends at its column. For example, a
                ' 40-character description and quantity "3" get 100 - 40 - 1 = 59 spaces, for a
                ' length of 100. A price "12.50" then gets 110 - 100 - 5 = 5 spaces, and "37.50"
                ' lands at 120. If the text already passes a column, the padding is 0 and the
                ' later values shift right.
                If blnSuppressPricing = False Then
                    lenAmount = 100 - strTemp.Length - TELLERA.Common.Globals.Functions.Nz(drv("DisplayQuantity"), String.Empty).Length
                    If lenAmount < 0 Then lenAmount = 0
                    strTemp = strTemp & Space(lenAmount) & TELLERA.Common.Globals.Functions.Nz(drv("DisplayQuantity"), String.Empty)

                    lenAmount = 110 - strTemp.Length - TELLERA.Common.Globals.Functions.Nz(drv("DisplayPrice"), String.Empty).Length
                    If lenAmount < 0 Then lenAmount = 0
                    strTemp = strTemp & Space(lenAmount) & TELLERA.Common.Globals.Functions.Nz(drv("DisplayPrice"), String.Empty)

                    lenAmount = 120 - strTemp.Length - TELLERA.Common.Globals.Functions.Nz(drv("DisplayAmount"), String.Empty).Length
                    If lenAmount < 0 Then lenAmount = 0
                    strTemp = strTemp & Space(lenAmount) & TELLERA.Common.Globals.Functions.Nz(drv("DisplayAmount"), String.Empty)
                Else
                    lenAmount = 100 - strTemp.Length - TELLERA.Common.Globals.Functions.Nz(drv("DisplayQuantity"), String.Empty).Length
                    If lenAmount < 0 Then lenAmount = 0
                    strTemp = strTemp & Space(lenAmount) & TELLERA.Common.Globals.Functions.Nz(drv("DisplayQuantity"), String.Empty)
                End If

                strText.Append(strTemp)

                strText.Append(vbCrLf)

            Next drv

            If Not intEmailFooterMessage = 0 Then
                objMessage.Load(intEmailFooterMessage)
                ' The footer message follows two line breaks after the last detail line.
                strText.Append(vbCrLf & vbCrLf & objMessage.Message)
            End If

        Catch ex As System.Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Class Methods "

    ''' <summary>
    ''' Shorthand for the four-argument GetNextHeaderField with False. GetDetailHTMLBody uses it for
    ''' every header field after the first.
    ''' </summary>
    Private Sub GetNextHeaderField(ByRef strHeaderFieldName As String, ByRef strHeaderFieldValue As String, ByVal drv As DataRowView)
        GetNextHeaderField(strHeaderFieldName, strHeaderFieldValue, drv, False)
    End Sub
#End Region

End Class
