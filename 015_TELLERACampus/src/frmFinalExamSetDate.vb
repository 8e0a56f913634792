Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Public Class frmFinalExamSetDate
    Private dteStartDate As Date

    ''' <summary>
    ''' Only read in Load, so it must be set before the form is shown.
    ''' </summary>
    Public WriteOnly Property StartDate() As Date
        Set(ByVal value As Date)
            dteStartDate = value
        End Set
    End Property

    Public Property FinalExamDate() As Date
        Get
            Return calDate.DateSelected
        End Get
        Set(ByVal value As Date)
            calDate.DateSelected = value
        End Set
    End Property

    Public Property StartTime() As Date
        Get
            Return timStartTime.TimeSelected
        End Get
        Set(ByVal value As Date)
            timStartTime.TimeSelected = value
        End Set
    End Property

    Public Property EndTime() As Date
        Get
            Return timEndTime.TimeSelected
        End Get
        Set(ByVal value As Date)
            timEndTime.TimeSelected = value
        End Set
    End Property

    Private Sub frmFinalExamSetDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) Handles btnCancel.Click
        '***************************************************************
        'Purpose:  This routine allows the user to cancel.
        'Called by:  CLICK event of btnCancel
        'Assumes:   N/A
        'Returns:   N/A
        'Effects: closes the form
        'Dependencies:  none
        'Example: btnCancel_Click(sender, e)
        '***************************************************************
        Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '***************************************************************
        'Purpose:  This routine allows the user to select OK.
        'Called by:  CLICK event of btnOK
        'Assumes:   N/A
        'Returns:   N/A
        'Effects: Checks for requiered fields and if there, dialog result is set to OK
        '         and form is closed
        'Dependencies:  None
        'Example: btnOK_Click(sender, e)
        '***************************************************************

        Try
            ' A Date compared with Nothing is Date.MinValue, the value the designer gives the
            ' control, so this catches an untouched date.
            If calDate.DateSelected = Nothing Then
                calDate.Focus()
                ' Fields are checked in order, so only the first missing one is reported.
                Throw New Exception("Date is required.", TELLERAException)
            End If

            ' Either value counts as no start time picked. Focus moves first so the user lands on
            ' the empty field when the error shows.
            If timStartTime.TimeSelected = Nothing OrElse timStartTime.TimeSelected = #1/2/1900# Then
                timStartTime.Focus()
                Throw New Exception("Start Time is required.", TELLERAException)
            End If

            If timEndTime.TimeSelected = Nothing OrElse timEndTime.TimeSelected = #1/2/1900# Then
                timEndTime.Focus()
                Throw New Exception("End Time is required.", TELLERAException)
            End If

            ' Set DialogResult to OK and close out.
            DialogResult = DialogResult.OK
            ' Reached only after all three checks pass. Otherwise the form stays open.
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub FillForm()
        Try
            calDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
            timStartTime.TimeFormat = TELLERAUser.FormatTime
            timEndTime.TimeFormat = TELLERAUser.FormatTime

            ' The date defaults to StartDate only when the caller has not already set
            ' FinalExamDate before showing the form, so a preset exam date wins.
            If calDate.DateSelected = Nothing Then
                calDate.DateSelected = dteStartDate
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
