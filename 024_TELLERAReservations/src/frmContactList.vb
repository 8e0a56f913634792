Public Class frmContactList

    Private intContactID As Integer

#Region " Properties "
    ''' <summary>
    ''' Stays 0 until OK succeeds, so read it only after the dialog returns OK.
    ''' </summary>
    Public ReadOnly Property ContactID() As Integer
        Get
            Return intContactID
        End Get
    End Property
#End Region


#Region " Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnOK.Click, dgvContacts.DoubleClick

        Try

            If Me.dgvContacts.RowSelected Is Nothing Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", _
                MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            ' Throws if the ID cell won't convert to Integer; the handler then reports it,
            ' ContactID is left unchanged and the dialog stays open.
            intContactID = CInt(dgvContacts.RowSelected.Cells("ID").Value)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region
#Region " Functions & Subs "

    Public Sub New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub 'New

    Public Sub New(ByVal intGroupID As Integer, ByVal blnContactRequired As Boolean)

        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' A load failure is reported, but the form still opens, possibly with an empty list.
        Try

            'FOR ADMIN LISTS, EXTERNAL ONLY, AND TIME ZONE FIELD - IF INTERNAL/EXTERNAL ARE BOTH SELECTABLE AS ADMIN IN PREFERENCES
            dgvContacts.DataSource = TELLERA.Common.List.Contacts(intGroupID, Not blnContactRequired, True)
            ' Counted after binding, so 4 returned rows gives "Contact (4)".
            dgvContacts.Columns(0).HeaderText = "Contact (" & dgvContacts.Rows.Count & ")"
            If Not dgvContacts.ColumnsSaved Then dgvContacts.AutoResizeColumn _
            (0, DataGridViewAutoSizeColumnMode.DisplayedCells)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub 'New

#End Region

End Class
