' Shows the current user's saved database connections in a browse form and lets the caller pick
' one. Clicking Select or double-clicking a row closes the form with OK, after which Server,
' Database and SystemRecord read the highlighted row. New, and edit without a double-click, open
' an edit form on a fresh DatabaseConnection. Each deleted row is first recorded in
' DeletedConnections, a list created only in SetObjects, so the caller can act on the removed
' connections.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmDatabaseConnectionBrowse
  Inherits TELLERA.Common.BaseObjects.BrowseForm

#Region "Class Level Declarations"

#End Region

#Region " Public methods "

  Public Sub New()

    ' This call is required by the Windows Form Designer.
    InitializeComponent()

    ' Add any initialization after the InitializeComponent() call.

  End Sub

#End Region

#Region "Properties"

  ''' <summary>
  ''' Each selection property returns an empty string when no row is highlighted.
  ''' </summary>
  Public ReadOnly Property Server() As String
    Get
      If Not dgvBrowse.RowSelected Is Nothing Then
        Return CStr(dgvBrowse.RowSelected.Cells("Server").Value)
      End If
      Return String.Empty
    End Get
  End Property

  Public ReadOnly Property Database() As String
    Get
      If Not dgvBrowse.RowSelected Is Nothing Then
        Return CStr(dgvBrowse.RowSelected.Cells("Database").Value)
      End If
      Return String.Empty
    End Get
  End Property

  Public ReadOnly Property SystemRecord() As String
    Get
      If Not dgvBrowse.RowSelected Is Nothing Then
        Return CStr(dgvBrowse.RowSelected.Cells("SystemRecord").Value)
      End If
      Return String.Empty
    End Get
  End Property

  Public Property DeletedConnections() As List(Of TELLERA.SqlDtos.DatabaseInfoDto)

#End Region

#Region " Private methods "

  ''' <summary>
  ''' True while a double-click on the list is being handled: the second press comes before the
  ''' DoubleClick that makes the base form call EditItem.
  ''' </summary>
  Private ItemDoubleClicked As Boolean

  Private Sub dgvBrowse_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvBrowse.MouseDown
    ' A second press in quick succession sets the flag and any single press clears it, so EditItem
    ' can tell a double-click from the Edit button.
    ItemDoubleClicked = (e.Clicks = 2)
  End Sub


  Protected Overrides Function EditItem() As Boolean

    ' On a double-click the highlighted connection is chosen and the dialog closes instead of
    ' opening an editor. The else branch has no Return, so it yields False.
    If ItemDoubleClicked Then
      ItemDoubleClicked = False
      SelectConnection()
      Return True
    Else
      TELLERAObject = New DatabaseConnection
      ' The editor opens only when the base EditItem returns True.
      If MyBase.EditItem() Then
        OpenItem(New frmDatabaseConnectionEdit(CType(TELLERAObject, DatabaseConnection)))
      End If
    End If

  End Function

  Protected Overrides Sub DeleteItems()

    Try
      If Not Me.ItemSelected Then Return

      Dim row As DataGridViewRow = dgvBrowse.RowSelected

      ' The row's Server and Database are captured before the base deletion runs.
      Dim databaseConnectionToDelete = New TELLERA.SqlDtos.DatabaseInfoDto() _
      With {.Server = CStr(row.Cells("Server").Value),
            .Database = CStr(row.Cells("Database").Value)}

      Me.DeletedConnections.Add(databaseConnectionToDelete)

      MyBase.DeleteItems()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub

  Protected Overrides Sub NewItem()

    TELLERAObject = New DatabaseConnection
    OpenItem(New frmDatabaseConnectionEdit(CType(TELLERAObject, DatabaseConnection)))

  End Sub

  Protected Overrides Sub SetObjects()

    MyBase.SetObjects()
    TELLERAObject = New DatabaseConnection
    Project = BrowseProject.None
    ListType = "Database Connections"
    dgvBrowse.ColumnsVisible = 2
    btnPrint.Visible = False
    HideViewOptions = True
    DeletedConnections = New List(Of TELLERA.SqlDtos.DatabaseInfoDto)

  End Sub

  Protected Overrides Sub FillList()

    MyBase.FillList()
    ' For example, 3 rows give the header text Server (3).
    Me.dgvBrowse.Columns("Server").HeaderText = "Server (" & CStr(Me.dgvBrowse.RowCount) & ")"

  End Sub

  Protected Overrides Function GetListData() As DataView
    ' The user's Type is passed as an integer along with the user ID.
    Return List.DatabaseConnections(Variables.TELLERAUser.ID, CInt(Variables.TELLERAUser.Type))
  End Function

  Protected Overrides Sub AlignControls()

    MyBase.AlignControls()

    Try
      If Not Me.btnNew Is Nothing Then
        ' The buttons are stacked 25 pixels apart starting at 37, and only once btnNew exists.
        btnNew.Top = 37
        btnEdit.Top = 62
        btnDelete.Top = 87
        btnPrint.Top = 112
      End If
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub SelectConnection()

    Try
      If Me.dgvBrowse.RowSelected Is Nothing Then
        ' ErrorHandler shows this message and the form stays open. Variables.TELLERAException is
        ' passed as the inner exception.
        Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
      End If
      Me.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.Close()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub
#End Region

#Region " Event Controls "

  Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
    SelectConnection()
  End Sub

#End Region

End Class
