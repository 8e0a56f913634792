''' <summary>
''' Edits one Attachment record: FillForm copies its fields into the controls, GetFieldValues writes
''' them back, and SetFieldDataSources fills the type list from the attachment's current type ID.
''' The browse button stores the picked file's full path on the object, shows only the file name,
''' and fills an empty description from it. The web-delete box can only be ticked while
''' display-on-web is ticked, and both boxes are hidden for parent types other than -42.
''' </summary>
Public Class frmAttachmentEdit

    Public Sub New(ByVal objAttachment As Attachment)
        MyBase.New(objAttachment)
        InitializeComponent()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Dim intLastPos As Integer
            Dim strVariableName As String
            'Get Open Dialog box to return value selected
            If Me.opnAttachment.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' InStrRev gives the 1-based position of the last "\", so Mid takes what follows:
                ' "C:\a\b.txt" (length 10) has its last "\" at 5, giving start 6 and length 5,
                ' which is "b.txt". With no "\" the start is 1 and the whole name is kept.
                intLastPos = InStrRev(Me.opnAttachment.FileName, "\") + 1
                strVariableName = Mid(Me.opnAttachment.FileName, intLastPos, Me.opnAttachment.FileName.Length - (intLastPos - 1))
                ' The full path goes on the object, while the text box (later saved as FileName)
                ' holds only the name.
                CType(Me.TELLERAObject, Attachment).StoredFilePath = Me.opnAttachment.FileName
                Me.txtAttachment.Text = strVariableName
                If Me.txtDescription.Text = String.Empty Then
                    ' Only an extension of exactly three characters is cut: "report.pdf" becomes
                    ' "report", but "notes.docx" stays whole.
                    If strVariableName.LastIndexOf(".") <> -1 AndAlso strVariableName.Substring(strVariableName.LastIndexOf(".")).Length = 4 Then
                        Me.txtDescription.Text = Mid(strVariableName, 1, strVariableName.Length - 4)
                    Else
                        Me.txtDescription.Text = strVariableName
                    End If

                End If
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkDisplayOnWeb_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDisplayOnWeb.CheckedChanged
        Try
            If chkDisplayOnWeb.Checked = True Then
                chkAllowWebDelete.Enabled = True
            Else
                ' Clearing the web-delete box here means it cannot stay ticked once web display is
                ' off.
                chkAllowWebDelete.Checked = False
                chkAllowWebDelete.Enabled = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            MyBase.FillForm()
            With CType(Me.TELLERAObject, Attachment)
                Me.opnAttachment.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
                Me.txtDescription.Text = .Description
                Me.cboType.SelectedValue = .AttachmentTypeID
                Me.txtAttachment.Text = .FileName
                Me.txtNotes.Text = .Notes
                ' DisplayOnWeb is set before AllowWebDelete, so the change handler cannot clear
                ' the loaded web-delete value.
                Me.chkDisplayOnWeb.Checked = .DisplayOnWeb
                Me.chkAllowWebDelete.Checked = .AllowWebDelete
            End With

            If CInt(CType(Me.TELLERAObject, Attachment).ParentTypeID) <> -42 Then
                chkDisplayOnWeb.Visible = False
                chkAllowWebDelete.Visible = False
                ' The notes box grows by the height of the two hidden check boxes.
                txtNotes.Height += chkDisplayOnWeb.Height + chkAllowWebDelete.Height
            End If

            'Added to enable spell checking
            AddSpellCheckControls(txtDescription, txtNotes)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        With CType(Me.TELLERAObject, Attachment)
            .Description = Me.txtDescription.Text
            .AttachmentTypeID = CType(Me.cboType.CheckValueSelected, Integer)
            .FileName = Me.txtAttachment.Text
            .Notes = Me.txtNotes.Text
            .DisplayOnWeb = Me.chkDisplayOnWeb.Checked
            .AllowWebDelete = Me.chkAllowWebDelete.Checked
        End With
    End Sub

    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()
        Me.cboType.DataSource = TELLERA.Common.List.AttachmentTypes(True, CType(Me.TELLERAObject, Attachment).AttachmentTypeID)

    End Sub

End Class
