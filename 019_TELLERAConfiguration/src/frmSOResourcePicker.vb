Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports System.Text

''' <summary>
''' Lets the user tick resources for a sales order. ResourceIDs holds the ticked IDs when the dialog
''' closes.
''' </summary>
Public Class frmSOResourcePicker

    Private intGroupingId As Integer
    Private intCategoryId As Integer

    'Variables populated as a result of this Form's main function
    Private intResourceIDs As List(Of Integer)
    Private strList As String
    Private originalFilter As String = ""

    Dim dvw As DataView

#Region " Public Properties "

    Public Property ResourceIDs() As List(Of Integer)
        Get
            Return intResourceIDs
        End Get
        Set(ByVal Value As List(Of Integer))
            intResourceIDs = Value
        End Set
    End Property

#End Region

#Region " Form Events "

    Private Sub frmSOResourcePicker_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Activated

        Static bolFormActivated As Boolean

        'This function only needs to run once, no matter how many times the form receives the "Activated" event.
        If (bolFormActivated = False) Then

            bolFormActivated = True

            ' Column widths are set only on the first activation, after Load has bound the grid.
            dgvResources.SetColumnWidths(False)

        End If

    End Sub

    Private Sub frmSOResourcePicker_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        Me.FillForm()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles btnOK.Click

        Me.SaveAndClose()

    End Sub

    Private Sub txtFilter_TextChanged(sender As Object, e As System.EventArgs) Handles txtFilter.TextChanged
        Try

            ' An invalid filter expression is ignored, so typing never raises an error.
            dvw.RowFilter = originalFilter & " AND Description LIKE '%" & Me.CleanSqlQueryString(txtFilter.Text.Trim) & "%'"

        Catch ex As Exception

        End Try
    End Sub
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, keyData As System.Windows.Forms.Keys) As Boolean

        ' Escape keeps the ticks rather than discarding them, so the dialog never returns Cancel.
        If keyData = Keys.Escape Then
            Me.SaveAndClose()
            Return True
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)

    End Function

#End Region

#Region " Public Constructors "

    ''' <summary>
    ''' Only rows with Selected=1 in the given view are read. Their IDs preset the ticks, and their
    ''' inactive rows stay visible.
    ''' </summary>
    Public Sub New(ByVal CategoryID As Integer, ByVal GroupingID As Integer, ByVal dvw As DataView)

        'This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        Me.intGroupingId = GroupingID
        Me.intCategoryId = CategoryID

        'First, create an empty list
        Me.intResourceIDs = New List(Of Integer)

        'Use an already-populated dataview (probably returned by the Resources static method)

        'and build a list of integers from
        'the ID column of all checked rows.
        'That way, when the table is rendered
        'in this form's datagridview, the rows
        'whose IDs are in the list can be
        'checked automatically.

        Try

            Dim strResourceIDs As New StringBuilder

            strList = ""

            ' The ID is read from column position 1. For IDs 4 and 7, strList becomes ('4','7').
            For Each row As DataRow In dvw.Table.Select("Selected=1")
                Me.intResourceIDs.Add(Convert.ToInt32(row(1)))
                If strResourceIDs.Length > 0 Then
                    strResourceIDs.Append(",'" & row(1) & "'")
                Else
                    strResourceIDs.Append("'" & row(1) & "'")
                End If
            Next

            If strResourceIDs.Length > 0 Then
                strList = "(" & strResourceIDs.ToString & ")"
            End If
            strResourceIDs = Nothing


        Catch ex As Exception

        End Try

    End Sub

#End Region

#Region " Private Methods "

    Private Sub FillForm()

        Try
            Me.dvw = TELLERA.Common.List.Resources(Me.intCategoryId, 0, False, False, True, True)

            'This returns all resources regardless of their active state.
            'The resources that are inactive and not already selected
            'are then removed.

            dvw.RowFilter = "ID <> '-3' "
            If intGroupingId >= 0 Then
                'If a group is selected from the tree view, then filter rows as per the selected group
                dvw.RowFilter += " AND GroupingID = " & intGroupingId.ToString
            End If
            If strList.Length > 0 Then
                'If any row is selected before opening this dialog, then add that to selected list too.
                dvw.RowFilter += " AND (Active = 'True' OR ID IN " & strList & ")"
            Else
                dvw.RowFilter += " AND Active = 'True'"
            End If
            ' AND binds tighter than OR, so the row with ID -1 shows whatever its group or active
            ' state.
            dvw.RowFilter += " OR ID = " & -1
            ' The parentheses make the text filter's AND apply to the whole expression, including
            ' the -1 row.
            Me.originalFilter = "(" & dvw.RowFilter & ")"
            Me.dgvResources.DataSource = Me.dvw

            'Now check all rows' checkboxes whose
            'ID is in this form's ResourceIDs property.

            For Each dgvrRow As DataGridViewRow In Me.dgvResources.Rows
                ' If no IDs came in, every row starts ticked.
                If Me.intResourceIDs.Contains(Convert.ToInt32((dgvrRow.Cells("ID").Value))) Or Me.intResourceIDs.Count = 0 Then
                    dgvrRow.Cells("Checked").Value = True
                End If
            Next


        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub SaveAndClose()

        Try

            'First, clear out the resource IDs
            Me.intResourceIDs.Clear()

            'Commit any pending tick and drop the text filter so every ticked row is read
            Me.dgvResources.EndEdit()
            If Me.dvw IsNot Nothing Then
                Me.BindingContext(Me.dvw).EndCurrentEdit()
                Me.dvw.RowFilter = Me.originalFilter
            End If

            'Now check individual rows' checkboxes
            For Each dgvrRow As DataGridViewRow In Me.dgvResources.Rows
                ' EditedFormattedValue includes a tick still being edited in the current cell.
                If CType(dgvrRow.Cells("Checked").EditedFormattedValue, Boolean) Then
                    Me.intResourceIDs.Add(Convert.ToInt32(dgvrRow.Cells("ID").Value))
                End If
            Next

            Me.DialogResult = Windows.Forms.DialogResult.OK

            Me.Close()

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Function CleanSqlQueryString(ByVal strExpression As String) As String

        ' Brackets make these characters literal inside the LIKE pattern.
        Return strExpression.Replace("[", "[[]").Replace("%", "[%]").Replace("*", "[*]").Replace("'", "['']")

    End Function
#End Region

End Class
