' Provides a single-line DataGrid text column that writes a cell back only when its text changed
' and is not empty. With IsNumber set, the text is stored as a Double after removing percent
' signs. Edit records the text shown on entry, and Commit compares against it and restores it if
' the write fails. GetPreferredHeight sizes rows by counting CRLF-separated lines.
#Region " Imports "

Imports System.Drawing
Imports System.Windows.Forms

Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports System.ComponentModel
Imports TELLERA.Kernel
#End Region


Public Class DataGridTextBox
   Inherits System.Windows.Forms.DataGridTextBoxColumn

#Region " Windows Form Designer generated code "

   ''' <summary>
   ''' Registers the column with the given container, which then owns its disposal.
   ''' </summary>
   Public Sub New(ByVal Container As IContainer)
      MyClass.New()
      Container.Add(Me)
   End Sub

   Public Sub New()
      MyBase.New()
      'This call is required by the Windows Form Designer.
      InitializeComponent()

      'Add any initialization after the InitializeComponent() call
      Me.TextBox.Multiline = False

   End Sub

   'Overrides dispose so it can clean up the component list.
   Protected Overrides Overloads Sub Dispose(ByVal disposing As Boolean)
      If disposing Then
         If Not (components Is Nothing) Then
            components.Dispose()
         End If
      End If
      MyBase.Dispose(disposing)
   End Sub

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   'NOTE: The following procedure is required by the Windows Form Designer
   'It can be modified using the Windows Form Designer.  
   'Do not modify it using the code editor.
   <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
      components = New System.ComponentModel.Container
   End Sub

#End Region


#Region " Variable Declarations "
   ''' <summary>
   ''' Text in the box right after the base Edit; Commit uses it both to detect changes and to
   ''' restore on failure.
   ''' </summary>
   Dim strOldValue As String
   ''' <summary>
   ''' When True, Commit converts the text to Double, for example "12.5%" to 12.5.
   ''' </summary>
   Dim blnIsNumber As Boolean

   Dim xMargin As Integer = 2
   Dim yMargin As Integer = 1

#End Region

#Region " Properties "

   Public Property IsNumber() As Boolean
      Get
         Return blnIsNumber
      End Get
      Set(ByVal Value As Boolean)
         blnIsNumber = Value
      End Set
   End Property

#End Region

#Region " Methods "

   Protected Overrides Function Commit(ByVal DataSource As System.Windows.Forms.CurrencyManager, ByVal RowNum As Integer) As Boolean
      Try

         Dim strValue As String = Me.TextBox.Text
         ' Empty or unchanged text writes nothing, yet Commit still hides the box and reports
         ' success.
         If Not (strValue Is Nothing) AndAlso strValue.Length > 0 AndAlso strValue <> strOldValue Then
            Try
               If blnIsNumber Then
                  SetColumnValueAtRow(DataSource, RowNum, CType(Replace(strValue, "%", ""), Double))
               Else
                  SetColumnValueAtRow(DataSource, RowNum, strValue)
               End If
            Catch ex As Exception
               ' Only failures whose inner exception is Variables.TELLERAException are reported;
               ' any other failure just restores the text.
               If ex.InnerException Is Variables.TELLERAException Then
                  Functions.ErrorHandler(ex)
               End If
               TextBox.Text = strOldValue
            End Try
         End If

         Me.TextBox.Visible = False
         Return True
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
   End Function


   Protected Overrides Sub Edit(ByVal Source As System.Windows.Forms.CurrencyManager, ByVal Rownum As Integer, ByVal Bounds As System.Drawing.Rectangle, ByVal [ReadOnly] As Boolean, ByVal InstantText As String, ByVal CellIsVisible As Boolean)
      Try
         ' Only the column's own ReadOnly blocks editing here; the per-call flag is passed to the
         ' base Edit.
         If Me.ReadOnly Then Exit Sub

         MyBase.Edit(Source, Rownum, Bounds, [ReadOnly], InstantText, CellIsVisible)
         ' Captured after the base call so it matches the text the box shows at the start of
         ' editing.
         strOldValue = TextBox.Text

      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try


   End Sub

   Protected Overrides Function GetPreferredHeight(ByVal g As Graphics, ByVal Value As Object) As Integer
      Try
         Dim strText As String
         Dim lineBreakIndex As Integer = 0
         Dim rowCount As Integer = 0

         strText = GetText(Value)
         If strText Is Nothing Then
            lineBreakIndex = -1
         End If

         While (lineBreakIndex <> -1)
            ' Searches from the current index and skips past each CRLF found. For example, "a" &
            ' vbCrLf & "b" finds 1, moves to 3, then finds -1, giving 2 rows and FontHeight * 2 +
            ' 1.
            lineBreakIndex = strText.IndexOf(vbCrLf, lineBreakIndex)
            rowCount += 1
            If lineBreakIndex <> -1 Then lineBreakIndex += vbCrLf.Length

         End While

         Return FontHeight * rowCount + yMargin
      Catch ex As Exception
         Functions.ErrorHandler(ex)
      End Try
   End Function

   ''' <summary>
   ''' DBNull maps to NullText and Nothing to an empty string, so callers never get Nothing from it.
   ''' </summary>
   Private Function GetText(ByVal Value As Object) As String
      Try
         If Value Is System.DBNull.Value Then
            Return NullText
         ElseIf Not Value Is Nothing Then
            Return Value.ToString()
         Else
            Return String.Empty
         End If
      Catch ex As Exception
         Functions.ErrorHandler(ex)
         Return String.Empty
      End Try

   End Function
#End Region

End Class
