' Dialog that shows a calendar in the user's short-plus-day date format and closes with OK only
' once a date is picked.
Imports TELLERA.Common.Globals
Public Class frmDatePicker
    Public ReadOnly Property DateSelected() As Date
        Get
            Return calDate.DateSelected
        End Get
    End Property

    Private Sub frmDatePicker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    Private Sub FillForm()
        Try
            calDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Public Overrides Sub OKClick()
        Try
            ' Date.MinValue means nothing was picked, so the error goes to the shared handler and
            ' Close is never reached, which keeps the dialog open.
            If calDate.DateSelected = Date.MinValue Then
                Throw New System.Exception("Date is required.", TELLERAException)
            Else
                DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
