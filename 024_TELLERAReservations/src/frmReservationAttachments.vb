' Shows a caller-supplied attachment DataView in a grid and, when OK is clicked, gathers the IDs
' of the checked rows, then closes. Attachments must be set before the form loads, because loading
' binds it to the grid and starts AttachmentIDs as a new empty list. Callers read AttachmentIDs
' once the form has closed.
Option Explicit On

Imports TELLERA.Common.Globals

Public Class frmReservationAttachments

#Region " Private Members "

    Private _Attachments As DataView
    Private _AttachmentIDs As List(Of Integer)

#End Region

#Region " Public Properties "

    Public Property Attachments() As DataView
        Get
            Return _Attachments
        End Get
        Set(ByVal Value As DataView)
            _Attachments = Value
        End Set
    End Property
    Public Property AttachmentIDs() As List(Of Integer)
        Get
            Return _AttachmentIDs
        End Get
        Set(ByVal Value As List(Of Integer))
            _AttachmentIDs = Value
        End Set
    End Property

#End Region

#Region " Private Method Functions "

    Private Sub frmReservationAttachments_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        GetAttachments()
    End Sub
    Private Sub FillForm()
        Try
            Windows.Forms.Cursor.Current = Cursors.WaitCursor

            ' A fresh list on each load keeps IDs from an earlier showing out, since
            ' GetAttachments only appends.
            AttachmentIDs = New List(Of Integer)

            dgvAttachments.SaveColumns = False
            dgvAttachments.DataSource = Attachments

            dgvAttachments.ClearSelection()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Windows.Forms.Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub GetAttachments()
        Try
            ' Moving focus off the grid ends any open cell edit, so a just-ticked box counts.
            btnOK.Focus()

            For Each dr As DataGridViewRow In dgvAttachments.Rows
                ' Rows whose ID is -1 are never collected, whatever their Checked value.
                If dr.Cells("ID").Value <> -1 AndAlso Nz(dr.Cells("Checked").Value, False) Then
                    AttachmentIDs.Add(dr.Cells("ID").Value)
                End If
            Next

            ' An error in the loop skips this, leaving the form open.
            Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
