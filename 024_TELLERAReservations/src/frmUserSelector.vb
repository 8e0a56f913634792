' Runs a dialog that lets the user pick one user from a searchable grid and hands the choice back
' through UserID and UserName. On load the grid is bound to a DataView, and the view's starting
' RowFilter is kept in strFilter. Each search-box change rebuilds the filter from that saved base,
' so earlier searches never stack up. OK or a double-click copies the highlighted row and closes
' with DialogResult OK; Cancel closes without setting it.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmUserSelector
    ''' <summary>
    ''' Base filter captured right after binding; SetFilter always combines with or restores it.
    ''' </summary>
    Private strFilter As String

    Private _UserID As Integer
    Private _UserName As String

#Region " Form Methods "
    Private Sub frmUserSelector_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, dgvUsers.DoubleClick
        SelectUser()
    End Sub

    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        SetFilter()
    End Sub
#End Region

#Region " Public Properties "
    Public Property UserID() As Integer
        Get
            Return _UserID
        End Get
        Set(ByVal Value As Integer)
            _UserID = Value
        End Set
    End Property

    Public Property UserName() As String
        Get
            Return _UserName
        End Get
        Set(ByVal Value As String)
            _UserName = Value
        End Set
    End Property
#End Region

#Region " Private Methods "

    Private Sub FillForm()

        Try
            dgvUsers.DataSource = List.Users(False, True, False, -9999, False, False, True)
            ' The cast assumes List.Users returned a DataView; otherwise ErrorHandler runs and
            ' strFilter stays Nothing.
            strFilter = CType(dgvUsers.DataSource, DataView).RowFilter
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SelectUser()

        Try
            ' With nothing highlighted, the exception goes to ErrorHandler, so the dialog stays
            ' open and both properties keep their old values.
            If dgvUsers.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            UserID = CInt(dgvUsers.RowSelected.Cells("ID").Value)
            UserName = CStr(dgvUsers.RowSelected.Cells("Description").Value)

            ' Set before Close so the caller can tell a selection from a cancel.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetFilter()

        Try
            Dim dvIn As DataView = CType(dgvUsers.DataSource, DataView)

            If txtSearch.Text <> String.Empty Then
                ' Search text is ANDed onto the list's own filter rather than replacing it. Quotes
                ' are doubled so an apostrophe can't end the literal, and * splits the text, so "O'B*n"
                ' yields Description LIKE '%O''B%' AND Description LIKE '%n%'.
                dvIn.RowFilter = "(" & strFilter & ") AND " & LikeFilter("Description", txtSearch.Text)
            Else
                dvIn.RowFilter = strFilter
            End If

            ' Counts only the rows left after filtering, e.g. "User (12)" when 12 match.
            dgvUsers.Columns(0).HeaderText = "User (" & dgvUsers.Rows.Count & ")"
            If Not dgvUsers.ColumnsSaved Then dgvUsers.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            ' Selection is cleared after every filter change, so OK then needs a fresh pick.
            dgvUsers.ClearSelection()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
