' Prints service-order detail lines as an ActiveReports subreport grouped by service order and by
' currency, with a header line for each service order, optional pricing and an optional
' user-defined-fields subreport. The caller sets DisplayPricing, ShowUDFs, the currency properties
' and TempConnection before the report runs. ReportStart applies one currency format when
' MultipleCurrencies is false; otherwise ghCurrency_Format resets the formats from each currency
' group's Symbol and TrailingSymbol fields. FetchData records the current SOID, which
' ghSOID_Format uses to load that order's user-defined fields. Most handlers pass exceptions to
' ErrorHandler instead of letting them stop the report.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Public Class rptBanquetEventOrderDetails_Columns


#Region " Variables "
    Private blnDisplayPricing As Boolean
    Private blnShowUDFs As Boolean
    ''' <summary>
    ''' Set by FetchData from the SOID field and read by ghSOID_Format when it fills the UDF
    ''' subreport.
    ''' </summary>
    Private intServiceOrderID As Int32
    ''' <summary>
    ''' Starts False and changes only for priced category types, so a NOT, ACT or ATT group keeps
    ''' the footer visibility left by the previous group.
    ''' </summary>
    Private showCurrencyFooter As Boolean
#End Region

#Region " Properties "
    Public WriteOnly Property DisplayPricing() As Boolean
        Set(ByVal Value As Boolean)
            blnDisplayPricing = Value
        End Set
    End Property
    Public WriteOnly Property ShowUDFs() As Boolean
        Set(ByVal Value As Boolean)
            blnShowUDFs = Value
        End Set
    End Property

    Public Property MultipleCurrencies As Boolean
    Public Property CurrencySymbol As String
    Public Property TrailingSymbol As Boolean
    Public Property TempConnection As SqlClient.SqlConnection
#End Region

#Region " Events "
    Private Sub rptBanquetEventOrderDetails_Columns_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles Me.FetchData
        Try
            ' If SOID cannot be converted, the exception goes to ErrorHandler and the previous
            ' order ID stays in place.
            intServiceOrderID = CType(Me.Fields("SOID").Value, Int32)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub rptBanquetEventOrderDetails_Columns_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Try
            txtSOStartTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtSOEndTime.OutputFormat = Variables.TELLERAUser.FormatTime
            txtQuantity.OutputFormat = "f2"
            ' With multiple currencies the price formats are left unset here and applied per group
            ' in ghCurrency_Format.
            If Not MultipleCurrencies Then
                txtUnitPrice.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            End If
            ' ghSOID_Format builds the UDF subreport only under the same flag, so a hidden
            ' subreport is never filled.
            Me.subUDFs.Visible = blnShowUDFs
        Catch ex As Exception
            ErrorHandler(ex)
        End Try


    End Sub
    Private Sub rptBanquetEventOrderDetails_Columns_NoData(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.NoData
        ' A report with no rows is cancelled rather than printed empty.
        Me.Cancel()
    End Sub

    Private Sub ghSOID_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ghSOID.Format
        Try
            ' Example with a time format of h:mm tt: a CAT order from 9:00 AM to 10:00 AM gets
            ' "Category - ServeType from 9:00 AM to 10:00 AM", and with no end time "... at 9:00
            ' AM". RSO uses "from" even without an end time.
            Select Case txtCatType.Value.ToString
                Case "CAT"
                    If IsNull(txtSOEndTime.Value) Then
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " at " & Format(txtSOStartTime.Value, Variables.TELLERAUser.FormatTime)
                    Else
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " from " & Format(txtSOStartTime.Value, Variables.TELLERAUser.FormatTime) & " to " & Format(txtSOEndTime.Value, Variables.TELLERAUser.FormatTime)
                    End If

                Case "RSO"
                    If IsNull(txtSOEndTime.Value) Then
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " from " & Format(txtSOStartTime.Value, Variables.TELLERAUser.FormatTime)
                    Else
                        txtSOHeader.Text = txtCategoryDescription.Value & " - " & txtServeTypeDescription.Value & " from " & Format(txtSOStartTime.Value, Variables.TELLERAUser.FormatTime) & " to " & Format(txtSOEndTime.Value, Variables.TELLERAUser.FormatTime)
                    End If

                Case Else
                    txtSOHeader.Text = CType(txtCategoryDescription.Value, String)

            End Select

            'hide pricing for notes/activities/attritions
            Select Case txtCatType.Value.ToString
                ' These types never show prices, whatever DisplayPricing says.
                Case "NOT", "ACT", "ATT"
                    txtUnitPrice.Visible = False
                    txtAmount.Visible = False
                Case Else
                    txtUnitPrice.Visible = blnDisplayPricing
                    txtAmount.Visible = blnDisplayPricing
                    showCurrencyFooter = blnDisplayPricing
            End Select
            gfCurrency.Visible = showCurrencyFooter

            'show udfs subreport for this record
            If blnShowUDFs Then
                Dim udfs As New rptBanquetEventOrderUDFs
                udfs.txtValue.Width = 1.6
                ' A new UDF report is created for every service-order group, reading Function_Room
                ' fields for intServiceOrderID through the caller's TempConnection.
                udfs.DataSource = LocalList.UserDefinedFields(TempConnection, ParentType.Function_Room, intServiceOrderID, False)
                subUDFs.Report = udfs
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            ' handle packages
            Dim blnPackage As Boolean = CType(Me.Fields("Package").Value, Boolean)
            ' The font is replaced each row because the control is reused, so bold from a package
            ' row would otherwise carry over to the next line.
            If blnPackage Then
                Me.txtResourceDescription.Font = New Drawing.Font(txtResourceDescription.Font, Drawing.FontStyle.Bold)
            Else
                If txtResourceDescription.Font.Bold Then
                    Me.txtResourceDescription.Font = New Drawing.Font(txtResourceDescription.Font, Drawing.FontStyle.Regular)
                End If
            End If

            ' handle decimal displaying for Attrition Charges
            If txtQuantity.Text <> String.Empty Then
                ' Quantity already has the "f2" format from ReportStart; empty text is skipped so
                ' TrimDecimal only sees a value.
                txtQuantity.Text = TrimDecimal(txtQuantity.Text)
            End If
            ' handle display for Notes
            Select Case txtCatType.Value.ToString
                ' Position is reset on every row: notes take the hidden description's place,
                ' otherwise they sit below it and indented by 0.135.
                Case "NOT"
                    txtResourceDescription.Visible = False
                    txtNotes.Top = txtResourceDescription.Top
                    txtNotes.Left = txtResourceDescription.Left
                Case Else
                    txtResourceDescription.Visible = True
                    txtNotes.Top = txtResourceDescription.Top + txtResourceDescription.Height
                    txtNotes.Left = CType(txtResourceDescription.Left + 0.135, System.Single)
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub ghCurrency_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ghCurrency.Format
        Try
            ' Each currency group's own symbol and placement override the caller's values, and the
            ' new formats apply to the rows and total that follow in that group.
            If MultipleCurrencies Then
                CurrencySymbol = CType(Me.Fields("Symbol").Value, String)
                TrailingSymbol = CType(Me.Fields("TrailingSymbol").Value, Boolean)

                txtUnitPrice.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
                txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
