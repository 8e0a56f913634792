' A dialog for choosing one category's states. The constructor reads the preselected state IDs
' from a view supplied by the caller. Load fills the grid with the category's state list and ticks
' those IDs, and the filter box narrows the grid by description. OK gathers the ticked IDs into
' StateIDs, which the caller reads once DialogResult is OK.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmCategoryStatePicker

#Region "Class Level Declarations"

  Private intCategoryId As Integer
  Private intStateIDs As List(Of Integer)
  Private dvw As DataView

#End Region

#Region "Properties"

  Public Property StateIDs() As List(Of Integer)
    Get
      Return intStateIDs
    End Get
    Set(ByVal value As List(Of Integer))
      intStateIDs = value
    End Set
  End Property

#End Region

#Region "Private Methods"

#Region "  Form and Control Events"

  Private Sub frmCategoryStatePicker_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    Static bActivated As Boolean
    If Not bActivated Then
      'Activated event is raised every time window receives focus, not just first time.  
      'Flag prevents doing things more than once.
      bActivated = True
      Me.dgvStates.SetColumnWidths(False)
    End If
  End Sub

  Private Sub frmCategoryStatePicker_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    Me.FillForm()
  End Sub

  Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
    SaveAndClose()
  End Sub

  Private Sub txtFilter_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFilter.TextChanged
    ' The text is trimmed and its wildcards are bracketed, so typing 50% gives Description LIKE
    ' '%50[%]%', which matches a literal percent sign.
    Me.dvw.RowFilter = " Description LIKE '%" & CleanSqlQueryString(Me.txtFilter.Text.Trim) & "%'"
  End Sub

#End Region

#End Region

#Region "Public Methods"

#Region "  Constructor"

  ''' <summary>
  ''' The dvw parameter is only read here for its preselected rows, and the grid's own view is
  ''' loaded separately in FillForm.
  ''' </summary>
  Public Sub New(ByVal CategoryID As Integer, ByVal dvw As DataView)
    MyBase.New()
    Me.InitializeComponent()
    'Assign values to class level declarations.
    intCategoryId        = CategoryID
    intStateIDs          = New List(Of Integer)()

    Try
      'Parse DataView table to find all selected rows, and add them to the list of states that  
      'are currently selected.
      For Each rowSelected As DataRow In dvw.Table.Select("Selected=1")
        ' Column index 1 of the supplied table is taken as the state ID.
        intStateIDs.Add(Convert.ToInt32(rowSelected(1)))
      Next
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#End Region

#Region "Private Methods"

  Private Sub FillForm()

    Try
      Me.dvw = List.CategoryStates(intCategoryId, True, True)

      'Create Datagridview-Databinding
      Me.dgvStates.DataSource = dvw

      'Check each state that is in the list of currently selected states.
      For Each row As DataGridViewRow In Me.dgvStates.Rows
        ' An empty preselection ticks every state; otherwise only the rows whose ID was
        ' preselected are ticked.
        If Me.intStateIDs.Contains(Convert.ToInt32(row.Cells("ID").Value)) Or intStateIDs.Count = 0 Then
          row.Cells("Checked").Value = True
        End If
      Next
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub SaveAndClose()
    Try
      intStateIDs.Clear()
      For Each row As DataGridViewRow In dgvStates.Rows
        ' EditedFormattedValue also counts a checkbox still being edited. Only rows passing the
        ' current filter are in the grid, so only those can be collected.
        If CType(row.Cells("Checked").EditedFormattedValue, Boolean) = True Then
          intStateIDs.Add(Convert.ToInt32(row.Cells("ID").Value))
        End If
      Next
      Me.DialogResult = System.Windows.Forms.DialogResult.OK
      Me.Close()
    Catch ex As Exception
      Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Wraps [, %, * and the quote in brackets so the LIKE filter treats them literally. [ is
  ''' replaced first so the brackets added by later replacements are not wrapped again.
  ''' </summary>
  Private Function CleanSqlQueryString(ByVal strExpression As String) As String

    strExpression = strExpression.Replace("[", "[[]")
    strExpression = strExpression.Replace("%", "[%]")
    strExpression = strExpression.Replace("*", "[*]")
    strExpression = strExpression.Replace("'", "['']")

    Return strExpression

  End Function
#End Region

End Class
