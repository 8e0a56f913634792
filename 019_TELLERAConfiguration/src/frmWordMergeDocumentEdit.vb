' Edits a WordMergeDocument. FillForm copies the description, file name and default attachment
' type into the controls, and GetFieldValues writes them back to the object. SetFieldDataSources
' fills the attachment type list from the object's current type. The Search button lets the user
' pick a file: the object keeps its full path, and the text box shows only the file name.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmWordMergeDocumentEdit

#Region "Constructor"

    Public Sub New(ByVal objWordMergeDocument As WordMergeDocument)

        MyBase.New(objWordMergeDocument)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Event Handlers"

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        Try

            If opnWordMergeDocument.ShowDialog(Me) = DialogResult.OK Then

                Dim lngContactPos As Integer
                Dim strFileName As String

                ' The name starts just past the last backslash. For "C:\Docs\Letter.docx",
                ' InStrRev gives 8, so the start is 9 and the length is 19 - 8 = 11, which yields
                ' "Letter.docx". With no backslash, InStrRev gives 0 and the whole string is kept.
                lngContactPos = InStrRev(opnWordMergeDocument.FileName, "\") + 1
                strFileName = Mid(opnWordMergeDocument.FileName, lngContactPos, opnWordMergeDocument.FileName.Length - (lngContactPos - 1))

                ' The full path goes to StoredFilePath, while FileName later receives only the
                ' bare name from the text box.
                CType(TELLERAObject, WordMergeDocument).StoredFilePath = opnWordMergeDocument.FileName
                txtWordMergeDocument.Text = strFileName

                If txtDescription.Text = String.Empty Then
                    ' The extension is stripped only when it is four characters including the dot.
                    ' "Letter.doc" becomes "Letter", but "Letter.docx" stays whole. A description
                    ' the user has already typed is never replaced.
                    If strFileName.LastIndexOf(".") > -1 AndAlso strFileName.Substring(strFileName.LastIndexOf(".")).Length = 4 Then
                        txtDescription.Text = Mid(strFileName, 1, strFileName.Length - 4)
                    Else
                        txtDescription.Text = strFileName
                    End If
                End If

            End If

        Catch ex As Exception

            ' Failures from the dialog or the name parsing go to the shared error handler instead
            ' of leaving the form.
            Functions.ErrorHandler(ex)

        End Try
    End Sub

#End Region

#Region " Form Functions "

    Protected Overrides Sub FillForm()

        Try
            MyBase.FillForm()

            ' Each time the form is filled, the file dialog starts in the user's Documents folder.
            opnWordMergeDocument.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)

            txtDescription.Text = CType(TELLERAObject, WordMergeDocument).Description
            txtWordMergeDocument.Text = CType(TELLERAObject, WordMergeDocument).FileName
            cboDefaultAttachmentType.SelectedValue = CType(TELLERAObject, WordMergeDocument).DefaultAttachmentType

            AddSpellCheckControls(txtDescription)

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        CType(TELLERAObject, WordMergeDocument).Description = txtDescription.Text
        CType(TELLERAObject, WordMergeDocument).FileName = txtWordMergeDocument.Text
        CType(TELLERAObject, WordMergeDocument).DefaultAttachmentType = CInt(cboDefaultAttachmentType.CheckValueSelected)

    End Sub

    Protected Overrides Sub SetFieldDataSources()

        MyBase.SetFieldDataSources()

        cboDefaultAttachmentType.DataSource = List.AttachmentTypes(True, CType(TELLERAObject, WordMergeDocument).DefaultAttachmentType)

    End Sub

#End Region

End Class
