''' <summary>
''' Runs a browse query through the data layer on a worker thread while a small modal window shows
''' that it is working, with Cancel. ShowDialog returns OK when the rows are in (Results), Cancel
''' when the user stopped waiting; Errors is True when the query failed (the error has then been
''' shown through ErrorHandler).
''' </summary>
Public Class frmQueryProgress
    Inherits System.Windows.Forms.Form

    Private ReadOnly strQuery As String
    Private dvwResults As DataView
    Private blnErrors As Boolean

    Private WithEvents bgwQuery As New System.ComponentModel.BackgroundWorker
    Private WithEvents btnCancel As New System.Windows.Forms.Button
    Private ReadOnly lblMessage As New System.Windows.Forms.Label
    Private ReadOnly prgQuery As New System.Windows.Forms.ProgressBar

    Public Sub New(ByVal strSQL As String)
        MyBase.New()
        strQuery = strSQL
        Me.Text = "Query"
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.StartPosition = FormStartPosition.CenterParent
        Me.ControlBox = False
        Me.ShowInTaskbar = False
        Me.ClientSize = New Size(320, 110)
        lblMessage.Text = "Retrieving data..."
        lblMessage.SetBounds(12, 12, 296, 20)
        prgQuery.Style = ProgressBarStyle.Marquee
        prgQuery.SetBounds(12, 38, 296, 20)
        btnCancel.Text = "Cancel"
        btnCancel.SetBounds(233, 72, 75, 25)
        Me.CancelButton = btnCancel
        Me.Controls.AddRange(New Control() {lblMessage, prgQuery, btnCancel})
    End Sub

    ''' <summary>
    ''' The rows the query returned; Nothing until it has finished.
    ''' </summary>
    Public ReadOnly Property Results() As DataView
        Get
            Return dvwResults
        End Get
    End Property

    Public ReadOnly Property Errors() As Boolean
        Get
            Return blnErrors
        End Get
    End Property

    Private Sub frmQueryProgress_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        bgwQuery.RunWorkerAsync(strQuery)
    End Sub

    Private Sub bgwQuery_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwQuery.DoWork
        Using dac As New TELLERA.Common.DataAccessComponent
            e.Result = dac.Retrieve(CStr(e.Argument))
        End Using
    End Sub

    Private Sub bgwQuery_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwQuery.RunWorkerCompleted
        ' A query the user has stopped waiting for is left to end on its own; its rows are dropped.
        If Me.DialogResult = DialogResult.Cancel Then Exit Sub
        If e.Error IsNot Nothing Then
            blnErrors = True
            ErrorHandler(e.Error)
        Else
            dvwResults = CType(e.Result, DataView)
        End If
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
