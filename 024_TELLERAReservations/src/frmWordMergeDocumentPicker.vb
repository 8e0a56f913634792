' Lets the user pick a word merge document from a grid and hands the choice back through three
' public properties: the document ID, whether to save it as an attachment, and an attachment type
' ID. On load, the attachment-type combo and the document grid are filled. Selecting a row copies
' that row's DefaultAttachmentType into the combo. Generate checks the input, sets the properties
' and DialogResult OK, then closes. Cancel closes without setting them, so callers should read
' them only after an OK result. Errors, including the validation messages, go to ErrorHandler and
' leave the form open.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmWordMergeDocumentPicker

#Region " Properties "
    Public Property WordMergeDocumentID As Integer
    Public Property SaveAsAttachment As Boolean
    Public Property AttachmentTypeID As Integer
#End Region

#Region " Form Events "

    Private Sub frmWordMergeDocumentPicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        GenerateWordMergeDocument()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub dgvDocuments_SelectionChanged(sender As Object, e As EventArgs) Handles dgvDocuments.SelectionChanged
        Try
            If dgvDocuments.RowSelected IsNot Nothing Then
                cboAttachmentType.SelectedValue = dgvDocuments.RowSelected.Cells("DefaultAttachmentType").Value
            Else
                cboAttachmentType.SelectedValue = 0
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Functions "

    Private Sub FillForm()
        Try
            cboAttachmentType.DataSource = Common.List.AttachmentTypes(True)
            dgvDocuments.DataSource = Common.List.WordMergeDocuments()
            ' The header shows the row count, for example "Documents (5)" when five documents are
            ' listed.
            dgvDocuments.Columns(0).HeaderText = "Documents" & " (" & dgvDocuments.RowCount & ")"
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    Private Sub GenerateWordMergeDocument()
        Try
            If dgvDocuments.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' An attachment type is required only when attaching. Without the checkbox, whatever
            ' value the combo holds is still copied to AttachmentTypeID.
            If chkAttachToReservation.Checked AndAlso cboAttachmentType.CheckValueSelected = Constants.EMSIDNothing Then Throw New Exception("Attachment Type is required.", Variables.TELLERAException)

            Me.WordMergeDocumentID = dgvDocuments.RowSelected.Cells("ID").Value
            Me.SaveAsAttachment = chkAttachToReservation.Checked
            Me.AttachmentTypeID = cboAttachmentType.SelectedValue
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
