' Formats a reservation confirmation report row by row. Each detail row's font, position, indent
' and column visibility come from hidden fields in that same row. A static flag carried between
' rows decides whether the separator line prints. The caller sets SuppressPricing,
' BillingWorksheet and CategorySubtotals before the report formats, since the format handlers only
' read them.
Imports TELLERA.Resources


Public Class rptConfirmationDetails

#Region "Private Instance Variables"

    Private blnSuppressPricing As Boolean
    Private blnBillingWorksheet As Boolean

#End Region

#Region "Public Property - Suppress Pricing Yes or No"

    Public WriteOnly Property SuppressPricing() As Boolean
        Set(ByVal Value As Boolean)
            blnSuppressPricing = Value
        End Set
    End Property

    Public WriteOnly Property BillingWorksheet() As Boolean
        Set(ByVal value As Boolean)
            blnBillingWorksheet = value
        End Set
    End Property

#End Region

#Region " Private Function GetFontStyle(ByVal fBold as Boolean, ByVal fItalic as Boolean, ByVal fUnderline as Boolean) as System.Drawing.FontStyle"

    ''' <summary>
    ''' Builds a key such as "Bold.Italic" from the three flags, then maps it to combined enum bits,
    ''' so bold plus underline gives "Bold.Underline", which becomes Bold Or Underline.
    ''' </summary>
    Private Function GetFontStyle(ByVal fBold As Boolean, ByVal fItalic As Boolean, ByVal fUnderline As Boolean) As System.Drawing.FontStyle
        Dim fsCurrent As System.Drawing.FontStyle
        Dim sStyle as String = "Regular"
        if fBold Then sStyle = "Bold"
        if fItalic Then sStyle &= ".Italic"
        if fUnderline Then sStyle &= ".Underline"
        Select Case sStyle
            Case "Regular"
                fsCurrent = FontStyle.Regular
            Case "Regular.Italic"
                fsCurrent = FontStyle.Italic
            Case "Regular.Italic.Underline"
                fsCurrent = FontStyle.Italic Or FontStyle.Underline
            Case "Regular.Underline"
                fsCurrent = FontStyle.Underline
            Case "Bold"
                fsCurrent = FontStyle.Bold
            Case "Bold.Italic"
                fsCurrent = FontStyle.Bold Or FontStyle.Italic
            Case "Bold.Italic.Underline"
                fsCurrent = FontStyle.Bold Or FontStyle.Italic Or FontStyle.Underline
            Case "Bold.Underline"
                fsCurrent = FontStyle.Bold Or FontStyle.Underline
        End Select
        Return fsCurrent
    End Function
#End Region


    Public Property CategorySubtotals As Boolean

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim tmpStyle As System.Drawing.FontStyle

            tmpStyle = FontStyle.Regular
            ' Only rows with display text are restyled; rows without it keep the font and position
            ' left by the previous row.
            If Not (txtDisplayText.Value Is DBNull.Value) AndAlso Not (txtDisplayText.Value Is Nothing) Then
                tmpStyle = GetFontStyle(CBool(txtBold.Value), CBool(txtItalic.Value), CBool(txtUnderline.Value))

                txtDisplayText.Width = CSng(txtTextWidth.Value)
                txtDisplayText.Left = CSng(txtTextLeft.Value)
                Dim oldFont As Font = txtDisplayText.Font
                txtDisplayText.Font = New Font(CStr(txtFontName.Value), CSng(txtFontSize.Value), tmpStyle)
                ' The replaced Font is disposed because each row creates a new one.
                If oldFont IsNot Nothing Then oldFont.Dispose()

                'Set Visibility of Function Text Boxes
                txtQuantity.Visible = CBool(txtQuantityVisible.Value)
                txtDisplayPrice.Visible = CBool(txtPriceVisible.Value)
                txtDisplayAmount.Visible = CBool(txtAmountVisible.Value)
                ' Each indent level is 180/1440 of a report unit. Indent 2 sets Left to 0.25 and
                ' cuts 0.25 from the width; Left is set outright, so it replaces the TextLeft
                ' value.
                If txtIndent.Value > 0 Then
                    txtDisplayText.Width = txtDisplayText.Width - txtIndent.Value * 180 / 1440
                    txtDisplayText.Left = txtIndent.Value * 180 / 1440
                End If
            End If

            'set the line visibility
            'visibility of the line
            'if billingworksheet, then never visible(hence the line variable will be false)
            'if not billingworksheet, then visible when recordtype=980, or 990 without category subtotals

            Static blnPrintingSubDetail As Boolean
            ' The static flag keeps its value across every detail row. For rows 980, 985, 990, the
            ' line shows on the 980 row, which sets the flag. It stays hidden on the 985 and 990
            ' rows, and the 990 row then clears the flag.
            Dim line As Boolean = (Not blnBillingWorksheet) AndAlso (txtRecordType.Value = 980 OrElse (txtRecordType.Value = 990 AndAlso Not CategorySubtotals))
            linDetail.Visible = If(blnPrintingSubDetail, False, line)
            If line Then blnPrintingSubDetail = True

            If txtRecordType.Value = 990 Then
                blnPrintingSubDetail = False
            End If
        Catch exception As Exception
            ' The exception is handled here, so the row still prints with whatever settings were
            ' applied before the failure.
            Call TELLERA.Common.Globals.Functions.ErrorHandler(exception)
        End Try
    End Sub

    Private Sub ghReservtionID_Format(sender As Object, e As EventArgs) Handles ghReservtionID.Format
        Try
            ' This affects only the header labels; the price and amount boxes on detail rows take
            ' their visibility from each row's own fields.
            Me.lblPrice.Visible = Not blnSuppressPricing
            Me.lblAmount.Visible = Not blnSuppressPricing
        Catch exception As Exception
            Call TELLERA.Common.Globals.Functions.ErrorHandler(exception)
        End Try

    End Sub
End Class
