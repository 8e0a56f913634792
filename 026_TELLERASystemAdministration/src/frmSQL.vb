' Provides an MDI child SQL editor with a collapsible results pane, where F5 asks the parent
' frmSQLQuery to execute and the parent returns output through SetResults or SetMessages. The
' results pane is a splitter plus a tab control, and HideResults and UnhideResults toggle both
' together. Result grids live in tabResults and are built by AddDataGrid, while ClearResults
' detaches and disposes them.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls

Public Class frmSQL

#Region " Public Properties "

    Public Property SQL() As String
        Get
            ' When text is highlighted, only the selection is returned, so a partial script can be
            ' handed out. Setting the property replaces the whole text.
            If txtSQL.SelectedText = String.Empty Then
                Return txtSQL.Text
            Else
                Return txtSQL.SelectedText
            End If
        End Get
        Set(ByVal Value As String)
            txtSQL.Text = Value
        End Set
    End Property

#End Region

#Region " Form Events "

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            If keyData = Keys.F5 Then
                CType(MdiParent, frmSQLQuery).ExecuteSQL()
            ElseIf keyData = (Keys.R Or Keys.Control) Then
                If tabSQL.Visible = True Then
                    HideResults()
                Else
                    UnhideResults()
                End If
            ElseIf keyData = (Keys.A Or Keys.Control) Then
                txtSQL.SelectAll()
            Else
                ' Unhandled keys go to the base class so the form keeps its normal dialog keys.
                Return MyBase.ProcessDialogKey(keyData)
            End If
            ' Reporting the key as handled stops further processing. After a caught exception, the
            ' function falls through and returns the default False.
            Return True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

#End Region

#Region " Public Functions "

    Public Sub HideResults()
        Try
            splSplitter.Visible = False
            tabSQL.Visible = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub SetMessages(ByVal strMessages As String)
        Try
            txtMessages.Text = strMessages
            UnhideResults()
            tabSQL.SelectedTab = tabMessages
            txtSQL.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub ClearResults()
        Try
            Dim ctlControl As Control
            For Each ctlControl In tabResults.Controls
                If TypeOf ctlControl Is DataGridView Then
                    ' Grids are unbound first so they drop their DataView before being disposed.
                    CType(ctlControl, DataGridView).DataSource = Nothing
                End If
            Next
            ' The controls are copied to an array because Clear empties the collection, and the
            ' array still holds them for Dispose. With no controls the array is empty.
            Dim ctlRemoved(tabResults.Controls.Count - 1) As Control
            tabResults.Controls.CopyTo(ctlRemoved, 0)
            tabResults.Controls.Clear()
            For Each ctlControl In ctlRemoved
                ctlControl.Dispose()
            Next
            txtMessages.Text = String.Empty
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub SetResults(ByVal dst As DataSet)
        Try

            Dim tbl As DataTable
            Dim blnFirstAdded As Boolean
            blnFirstAdded = True

            tabResults.Controls.Clear()

            ' Exit For means only the first table of the DataSet gets a grid.
            For Each tbl In dst.Tables
                AddDataGrid(tbl, blnFirstAdded)
                Exit For
            Next

            UnhideResults()
            tabSQL.SelectedTab = tabResults
            ' Focus returns to the editor so typing can continue while results show.
            txtSQL.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub AddDataGrid(ByVal dtb As DataTable, ByVal blnFirstAdded As Boolean)
        Try
            Dim dg As New DataGridView
            Dim sp As Splitter
            Dim dvw As New DataView
            dvw.Table = dtb

            ' The view blocks adding and deleting rows, so the grid shows results read-only in
            ' shape.
            dvw.AllowNew = False
            dvw.AllowDelete = False
            ' The first grid fills the tab. Later grids dock to the bottom behind their own
            ' splitter, which copies the main splitter's height and colour.
            If blnFirstAdded = True Then
                blnFirstAdded = False
                dg.Dock = DockStyle.Fill
                tabResults.Controls.Add(dg)
            Else
                dg.Dock = DockStyle.Bottom
                sp = New Splitter
                sp.Dock = DockStyle.Bottom
                sp.Height = splSplitter.Height
                sp.BackColor = splSplitter.BackColor
                tabResults.Controls.Add(sp)
                tabResults.Controls.Add(dg)
            End If
            dg.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dg.Font = txtSQL.Font
            dg.ColumnsVisible = dvw.Table.Columns.Count
            dg.DataSource = dvw
            dg.AutoResizeColumns()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Sub UnhideResults()
        Try

            ' The splitter and tab control are always shown or hidden together.
            splSplitter.Visible = True
            tabSQL.Visible = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
