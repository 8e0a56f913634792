Imports TELLERA.Reservations

''' <summary>
''' The comment dialog: picking a comment type fills the notes with that type's default note. The
''' types are the server's answer to the comment type list; every other list is answered empty.
''' </summary>
Public Class CommentEditTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function CommentTypes(ByVal strRequest As String) As String
        If Not strRequest.Contains("tellera_COM_List_CommentTypes") Then Return Nothing
        Return AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "DefaultNote:System.String", "Editable:System.Int32"},
                                   "{""Description"":""Call Back"",""ID"":5,""Active"":1,""DefaultNote"":""Call the group."",""Editable"":1}")
    End Function

    <Fact>
    Public Sub TypedNotesStayWhenTheTypeIsValidatedUnchanged()
        Using host As New AppFacadeHost(AddressOf CommentTypes), watcher As New MessageWatcher()
            Using frm As New frmCommentEdit(New Comment())
                frm.BindingContext = New BindingContext
                Invoke(frm, "FillForm")
                Dim cbo As TELLERA.Common.Controls.ComboBox = CType(Member(frm, "_cboCommentType").GetValue(frm), TELLERA.Common.Controls.ComboBox)
                Dim txtNotes As TELLERA.Common.Controls.RichTextBox = CType(Member(frm, "_txtNotes").GetValue(frm), TELLERA.Common.Controls.RichTextBox)

                cbo.SelectedValue = 5
                Invoke(frm, "cboCommentType_SelectionChangeCommitted", cbo, EventArgs.Empty)
                Assert.Equal("Call the group.", txtNotes.Text)

                ' The user types, and the same type is validated again when focus passes the box.
                txtNotes.Text = "Call Ann on Monday."
                Invoke(frm, "cboCommentType_SelectionChangeCommitted", cbo, EventArgs.Empty)
                Assert.Equal("Call Ann on Monday.", txtNotes.Text)
            End Using
        End Using
    End Sub

End Class
