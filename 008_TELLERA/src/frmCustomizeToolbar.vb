' A dialog that lets the user choose which toolbar buttons are shown, in what order, and whether
' toolbar icons are small or large. The constructor fills two list views: hidden buttons from the
' user's stored rows marked as hidden, and shown buttons from the visible items of the passed
' ToolStrip collection, using each item's Tag as its image index. The move and reorder handlers
' shift ListViewItems between the lists and set two flags: blnToolbarsChanged decides whether
' anything is saved, and blnReorder decides whether shown buttons' positions are written. OK sends
' the result as XML to a stored procedure and closes with DialogResult.OK, while Cancel closes
' without saving.
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmCustomizeToolbar
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ''' <summary>
    ''' Set by any move, reorder or icon size change, and reset at the end of the constructor,
    ''' because checking a radio button there fires rdoLarge_CheckedChanged.
    ''' </summary>
    Private blnToolbarsChanged As Boolean
    ''' <summary>
    ''' When True, saving writes a row with its current position for every shown button; when False,
    ''' only hidden buttons are written.
    ''' </summary>
    Private blnReorder As Boolean

    ''' <summary>
    ''' Returns true if the toolbars have been modified
    ''' and need to be saved to the database
    ''' </summary>
    Public ReadOnly Property ToolbarsChanged() As Boolean
        Get
            Return blnToolbarsChanged
        End Get
    End Property

#Region "  Event Trappers  "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnAddAll.Click
        ' Added buttons are appended to the end of the shown list, so the new order must be saved.
        blnReorder = True
        MoveButtons(Constants.ListAction.Add)
    End Sub

    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnAddSelected.Click, lvwHide.DoubleClick
        blnReorder = True
        MoveButtons(Constants.ListAction.AddSelected)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnRemoveAll.Click
        ' Removing buttons does not set blnReorder, so the order of the remaining shown buttons is
        ' saved only if the flag was already set.
        MoveButtons(Constants.ListAction.Remove)
    End Sub

    Private Sub btnRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnRemoveSelected.Click, lvwShow.DoubleClick
        MoveButtons(Constants.ListAction.RemoveSelected)
    End Sub

    ''' <summary>
    ''' One handler serves both buttons, and the sender decides the direction.
    ''' </summary>
    Private Sub btnMoveUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnMoveUp.Click, btnMoveDown.Click
        Try

            blnReorder = True
            blnToolbarsChanged = True

            ' SetButtons enables these buttons only when exactly one shown item is selected and a
            ' move is possible, so the target index stays within the list.
            Dim objItem As ListViewItem = lvwShow.ItemSelected
            Dim intIndex As Integer = objItem.Index

            If sender Is btnMoveUp Then
                intIndex = intIndex - 1
            Else
                intIndex = intIndex + 1
            End If

            ' The item is removed before it is re-inserted. Example: moving down from index 2 in a
            ' five-item list removes it, leaving four items, and inserting at 3 puts it one place
            ' lower.
            objItem.Remove()

            lvwShow.Items.Insert(intIndex, objItem)

        Catch exc As Exception
            Functions.ErrorHandler(exc)

        End Try
    End Sub

    ''' <summary>
    ''' A selection change in either list recomputes which buttons are enabled.
    ''' </summary>
    Private Sub lvwShow_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles lvwShow.SelectedIndexChanged, lvwHide.SelectedIndexChanged
        SetButtons()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles btnOK.Click
        SaveToolbarButtons()
    End Sub

    Private Sub rdoLarge_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                Handles rdoLarge.CheckedChanged, rdoSmall.CheckedChanged
        blnToolbarsChanged = True
    End Sub

#End Region

#Region "  Constructors  "

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal colButtons As ToolStripItemCollection, ByVal imgButtons As ImageList)

        MyBase.New()

        InitializeComponent()

        Try

            lvwHide.SmallImageList = imgButtons
            lvwShow.SmallImageList = imgButtons

            Dim dvUserToolbars As DataView = List.ToolbarButtons(Variables.TELLERAUser.ID)
            Dim drv As DataRowView
            Dim objItem As ToolStripItem

            ' Any stored row that is not hidden means the user has saved an order before, so that
            ' order is written again on save.
            dvUserToolbars.RowFilter = "Hide = 0"
            If dvUserToolbars.Count > 0 Then blnReorder = True

            dvUserToolbars.RowFilter = "Hide <> 0"
            ' Stored hidden names are matched to toolbar items by Text, and items with empty text
            ' are skipped.
            For Each drv In dvUserToolbars
                For Each objItem In colButtons
                    If objItem.Text <> String.Empty Then
                        If drv("ToolbarButton") = objItem.Text Then
                            lvwHide.Items.Add(CStr(drv("ToolbarButton")), CInt(objItem.Tag))
                        End If
                    End If
                Next
            Next

            ' Shown buttons are listed in the collection's own order.
            For Each objitem In colButtons
                If objitem.Visible AndAlso objitem.Text <> String.Empty Then
                    lvwShow.Items.Add(objitem.Text, CInt(objitem.Tag))
                End If
            Next

            If Variables.TELLERAUser.ShowSmallIconsOnToolbar Then
                rdoSmall.Checked = True
            Else
                rdoLarge.Checked = True
            End If
            ' Cleared after the radio buttons are set, so that loading the saved size is not taken
            ' as a change.
            blnToolbarsChanged = False

            SetButtons()


        Catch exc As Exception
            Functions.ErrorHandler(exc)

        End Try
    End Sub

    ''' <summary>
    ''' Every column is a string, so Hide is written as "1" or "0" and the index as text.
    ''' </summary>
    Private Sub AddToolbarButton(ByRef dtb As DataTable, ByVal strToolbarButton As String, ByVal blnHide As Boolean, ByVal intIndex As Integer)

        Dim strHide As String

        If blnHide Then
            strHide = "1"
        Else
            strHide = "0"
        End If

        Dim drRow As DataRow = dtb.NewRow

        drRow("UserID") = Variables.TELLERAUser.ID
        drRow("ToolbarButton") = strToolbarButton
        drRow("Hide") = strHide
        drRow("ToolbarIndex") = intIndex.ToString
        dtb.Rows.Add(drRow)

    End Sub

    Private Sub MoveButtons(ByVal intAction As ListAction)
        Try

            blnToolbarsChanged = True

            Select Case intAction
                Case ListAction.Add
                    ' Each item is removed from its source list before being added to the other,
                    ' because a ListViewItem can belong to only one ListView at a time.
                    For Each objItem As ListViewItem In lvwHide.Items
                        objItem.Remove()
                        lvwShow.Items.Add(objItem)
                    Next

                Case ListAction.AddSelected
                    For Each objItem As ListViewItem In lvwHide.SelectedItems
                        objItem.Remove()
                        lvwShow.Items.Add(objItem)
                    Next

                Case ListAction.Remove
                    For Each objItem As ListViewItem In lvwShow.Items
                        objItem.Remove()
                        lvwHide.Items.Add(objItem)

                    Next

                Case ListAction.RemoveSelected
                    For Each objItem As ListViewItem In lvwShow.SelectedItems
                        objItem.Remove()
                        lvwHide.Items.Add(objItem)

                    Next

            End Select

        Catch exc As Exception
            Functions.ErrorHandler(exc)

        End Try
    End Sub

    Private Sub SaveToolbarButtons()
        Try

            ' When nothing changed, no database call is made, but the form still closes with OK.
            If blnToolbarsChanged Then

                Dim dac As DataAccessComponent = New DataAccessComponent
                Dim prc As SqlClient.SqlParameterCollection = dac.ParameterCollection
                Dim dstToolbars As DataSet = New DataSet("ToolbarButtons")
                Dim dtbToolbars As DataTable

                dtbToolbars = dstToolbars.Tables.Add("Data")
                ' Attribute mapping makes GetXml write each row as a Data element with these four
                ' attributes inside a ToolbarButtons root element.
                dtbToolbars.Columns.Add("UserID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtbToolbars.Columns.Add("ToolbarButton", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtbToolbars.Columns.Add("Hide", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
                dtbToolbars.Columns.Add("ToolbarIndex", Type.GetType("System.String")).ColumnMapping = System.Data.MappingType.Attribute

                For Each objitem As ListViewItem In lvwHide.Items
                    ' Hidden buttons carry no position and are always written with index 0.
                    AddToolbarButton(dtbToolbars, objitem.Text, True, 0)
                Next

                If blnReorder Then
                    For Each objItem As ListViewItem In lvwShow.Items
                        ' The position written is the item's zero-based place in the shown list at
                        ' save time.
                        AddToolbarButton(dtbToolbars, objItem.Text, False, objItem.Index)
                    Next
                End If

                prc.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                prc.Add("@ToolbarButtons", SqlDbType.Xml).Value = dstToolbars.GetXml
                dac.Execute("tellera_SYS_SaveUserToolbarButtons", prc)

                dtbToolbars.Dispose()
                dstToolbars.Dispose()
                dac.Dispose()
                dac = Nothing
                prc = Nothing

                ' The in-memory icon preference changes only after the stored procedure call
                ' returns without an exception. If the call throws, the error handler runs and the
                ' form stays open.
                Variables.TELLERAUser.ShowSmallIconsOnToolbar = rdoSmall.Checked

            End If

            ' The result is OK even when nothing was saved, so callers need ToolbarsChanged to
            ' tell whether the toolbars must be rebuilt.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch exc As Exception
            Functions.ErrorHandler(exc)

        End Try
    End Sub

    Private Sub SetButtons()
        Try
            btnAddSelected.Enabled = lvwHide.SelectedItems.Count <> 0
            btnRemoveSelected.Enabled = lvwShow.SelectedItems.Count <> 0
            ' Move up is disabled for the first item and move down for the last. Example: in a
            ' five-item list with index 4 selected, only move up is enabled.
            btnMoveUp.Enabled = lvwShow.SelectedItems.Count = 1 AndAlso lvwShow.ItemSelected.Index <> 0
            btnMoveDown.Enabled = lvwShow.SelectedItems.Count = 1 AndAlso lvwShow.ItemSelected.Index <> (lvwShow.Items.Count - 1)

        Catch exc As Exception
            Functions.ErrorHandler(exc)

        End Try


    End Sub
#End Region

End Class
