Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Public Class frmWebTemplateEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    '**************************************************************************************
    'Declarations
    '**************************************************************************************

    '**************************************************************************************
    'MAIN ROUTINES
    '**************************************************************************************

#Region " MAIN ROUTINES "

#Region " REGISTRY "

#Region " EDIT "

    Private Sub EditRegistry()
        '**************************************************************************************
        'DESCRIPTION: Edit the registry
        '**************************************************************************************

        Dim i As DataGridViewRow
        Dim dvwRow As DataRowView
        Dim objRegistry As BaseObjects.Registry
        Dim strKey As String

        Try
            If dgvParameters.RowSelected IsNot Nothing Then
                i = dgvParameters.RowSelected
                strKey = CType(i.Cells("KeyValue").Value, String)
                ' The setting is scoped to this template's ID with the WebTemplate parent type, so
                ' it loads this template's value rather than the global one.
                objRegistry = New BaseObjects.Registry(CType(TELLERAObject, Configuration.WebTemplate).TemplateID, TELLERA.Common.Constants.ParentType.WebTemplate)
                objRegistry.Load(strKey)
                objRegistry.BypassSave = True
                'Set an edited registry equal to the unedited registry so we can compare the values later
                If i.Cells("UseGlobal").Value = 0 Then
                    objRegistry.DisplayValue = CType(i.Cells("Value").Value, String)
                    Select Case objRegistry.Type
                        Case BaseObjects.Registry.RegistryType.Text
                            objRegistry.Text = CType(i.Cells("ActualValue").Value, String)
                        Case BaseObjects.Registry.RegistryType.Number, BaseObjects.Registry.RegistryType.Number, _
                             BaseObjects.Registry.RegistryType.Number, BaseObjects.Registry.RegistryType.YesNo, _
                             BaseObjects.Registry.RegistryType.YesNo, BaseObjects.Registry.RegistryType.ComboBox
                            objRegistry.Number = CType(i.Cells("ActualValue").Value, Int32)
                        Case BaseObjects.Registry.RegistryType.[Date]
                            objRegistry.Date = CType(i.Cells("ActualValue").Value, Date)
                        Case BaseObjects.Registry.RegistryType.Memo
                            objRegistry.Memo = CType(i.Cells("ActualValue").Value, String)
                    End Select
                End If

                Me.Cursor = Cursors.WaitCursor
                Dim f As New BaseObjects.frmRegistryEdit(objRegistry)
                If f.ShowDialog(DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.OK Then
                    ' The view's filter is narrowed to this one key so Item(0) is the edited row.
                    ' The grid shows only that row until FillRegistry below resets the list.
                    dvwRegistry.RowFilter = "KeyValue = '" & strKey & "'"
                    dvwRow = dvwRegistry.Item(0)
                    'Note: We set the source column for display purposes. It will be refreshed from the DB when FillRegistry is called
                    dvwRow("Source") = String.Empty
                    dvwRow("Value") = objRegistry.DisplayValue
                    dvwRow("UseGlobal") = 0
                    dvwRow("Edited") = 1
                    Select Case objRegistry.Type
                        Case BaseObjects.Registry.RegistryType.Text
                            dvwRow("ActualValue") = objRegistry.Text
                        Case BaseObjects.Registry.RegistryType.Number, BaseObjects.Registry.RegistryType.Number, _
                            BaseObjects.Registry.RegistryType.Number, BaseObjects.Registry.RegistryType.YesNo, _
                            BaseObjects.Registry.RegistryType.YesNo, BaseObjects.Registry.RegistryType.ComboBox
                            dvwRow("ActualValue") = objRegistry.Number
                        Case BaseObjects.Registry.RegistryType.DoubleValue
                            dvwRow("ActualValue") = objRegistry.DoubleValue
                        Case BaseObjects.Registry.RegistryType.[Date]
                            dvwRow("ActualValue") = objRegistry.Date
                        Case BaseObjects.Registry.RegistryType.Memo
                            dvwRow("ActualValue") = objRegistry.Memo
                    End Select
                    DataChanged = True
                End If
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here.
                f.Dispose()
                f = Nothing
                ' This runs whether or not the dialog returned OK. AcceptChanges marks every row
                ' Unchanged, so pending edits are tracked by the Edited column, not by the DataRow
                ' state.
                dvwRegistry.Table.AcceptChanges()
                FillRegistry()
                'Select the edited item in the list
                dgvParameters.SelectItem(strKey)
            Else
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Runs in Finally so an error or a cancelled dialog never leaves the wait cursor
            ' showing.
            Me.Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub UseGlobalRegistry()
        '**************************************************************************************
        'DESCRIPTION: Use the parent form value instead of the child form
        '**************************************************************************************

        Dim strKey As String
        Dim dvwRow As DataRowView

        Try
            If dgvParameters.RowSelected IsNot Nothing Then
                'Find the row that is selected and get the key value
                strKey = CType(dgvParameters.RowSelected.Cells("KeyValue").Value, String)
                dvwRegistry.RowFilter = "KeyValue = '" & strKey & "'"
                dvwRow = dvwRegistry.Item(0)
                dvwRow("UseGlobal") = 1
                ' The grid shows the inherited global value straight away instead of the old
                ' override.
                dvwRow("Value") = dvwRow("GlobalValue")
                dvwRow("Edited") = 1
                dvwRow("Source") = "Global"
                dvwRegistry.Table.AcceptChanges()
                DataChanged = True
                'Refresh the data and select the edited item in the list
                FillRegistry()
                ' Reselects the reverted key so the user keeps their place in the refreshed list.
                dgvParameters.SelectItem(strKey)
            Else
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region

#End Region

#Region " WebText "

#Region " EDIT "

    Private Sub EditWebText()
        '**************************************************************************************
        'DESCRIPTION: Change the row to be edited by the webtemplate/form
        '**************************************************************************************
        Dim i As DataGridViewRow
        Dim objWebText As Configuration.WebText = Nothing
        Dim blnAddToCollection As Boolean

        Try
            'If there is no row selected then return
            If dgvWebText.RowSelected IsNot Nothing Then
                i = dgvWebText.RowSelected

                ' Matches on lookup key; the first match wins.
                For Each wText As WebText In CType(TELLERAObject, Configuration.WebTemplate).WebTextValues
                    If wText.LookupKey = i.Cells("Lookup Key").Value Then
                        objWebText = wText
                        Exit For
                    End If
                Next
                'If we couldn't find the local object in the collection check the parent, if webtext is local go on
                If objWebText Is Nothing Then
                    ' The key is not in the template's collection yet, so it is loaded fresh for
                    ' this template. It is added to the collection only if the dialog returns OK,
                    ' so Cancel leaves the collection unchanged.
                    objWebText = New Configuration.WebText(CType(TELLERAObject, Configuration.WebTemplate).TemplateID, TELLERA.Common.Constants.ParentType.WebTemplate)
                    objWebText.Load(i.Cells("Lookup Key").Value)
                    objWebText.BypassSave = True
                    blnAddToCollection = True
                End If

                Dim f As New frmWebTextEdit(objWebText)
                'Edit the local WebText
                If f.ShowDialog(DataAccessComponent.BaseForm) = Windows.Forms.DialogResult.OK Then
                    'IF not in collection add it
                    If blnAddToCollection Then
                        ' Added only after OK, so a cancelled edit never puts an entry in the
                        ' collection.
                        CType(TELLERAObject, Configuration.WebTemplate).WebTextValues.Add(objWebText)
                    End If

                    'update the grid
                    i.Cells("UseGlobal").Value = 0
                    i.Cells("Source").Value = String.Empty
                    i.Cells("Edited").Value = 1
                    ' Resets row state on the grid's underlying table; the Edited column keeps the
                    ' change flag.
                    CType(Me.dgvWebText.DataSource, DataView).Table.AcceptChanges()
                    DataChanged = True
                End If
            Else
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub


    Private Sub UseGlobalWebText()
        '**************************************************************************************
        'DESCRIPTION: Use the parent form value instead of the child form
        '**************************************************************************************
        Dim i As DataGridViewRow
        Dim objWebText As Configuration.WebText = Nothing

        Try
            'If there is no row return
            If dgvWebText.RowSelected IsNot Nothing Then
                'return the selected row
                i = dgvWebText.RowSelected
                ' A row that already uses the global value is left alone, and DataChanged stays as
                ' it was.
                If i.Cells("UseGlobal").Value = 0 Then
                    For Each web As WebText In CType(TELLERAObject, Configuration.WebTemplate).WebTextValues
                        If web.LookupKey = i.Cells("Lookup Key").Value Then
                            objWebText = web
                            ' The collection entry itself holds the revert: its text is cleared
                            ' and it is flagged to use the global value.
                            objWebText.Text = String.Empty
                            objWebText.UseGlobal = True
                            Exit For
                        End If
                    Next
                    If objWebText Is Nothing Then
                        objWebText = New Configuration.WebText(CType(TELLERAObject, Configuration.WebTemplate).TemplateID, TELLERA.Common.Constants.ParentType.WebTemplate)
                        objWebText.Load(i.Cells("Lookup Key").Value)
                        objWebText.Text = String.Empty
                        objWebText.UseGlobal = True
                        ' A text entry with no local object is still added, so the revert is
                        ' recorded in the collection.
                        CType(TELLERAObject, Configuration.WebTemplate).WebTextValues.Add(objWebText)
                    End If
                    i.Cells("UseGlobal").Value = 1
                    i.Cells("Source").Value = "Global"
                    i.Cells("Edited").Value = 1
                    CType(Me.dgvWebText.DataSource, DataView).Table.AcceptChanges()
                    DataChanged = True
                End If
            Else
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, _
                                MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region " SEARCH "
    Private Sub SetFilter()
        '**************************************************************************************
        'DESCRIPTION: Filter the results based on what is in the search textbox
        '**************************************************************************************
        Try
            'If the filter has changed, put the value in a global variable
            'that when the data is refreshed we filter it with the current value.
            If txtSearchParameters.Text <> String.Empty Then
                ' Single quotes are doubled so the search text cannot end the LIKE literal, and *
                ' is turned into the % wildcard. The base filter is kept in parentheses so its own
                ' OR terms stay grouped. For example, typing Tax's*rate gives Description LIKE
                ' '%Tax''s%' AND Description LIKE '%rate%'.
                dvwRegistry.RowFilter = If(strFilter = String.Empty, String.Empty, "(" & strFilter & ") AND ") & LikeFilter("Description", txtSearchParameters.Text)
            Else
                ' With an empty search box, only the base filter applies.
                dvwRegistry.RowFilter = strFilter
            End If
            'Make sure no records are selected until the user selects one
            dgvParameters.ClearSelection()
            'Needed to make sure the object is re attached and to accept any row changes.
            dgvParameters.DataSource = dvwRegistry
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " HTML CONTROL "

    Private Sub SetHTMLControl()
        '**************************************************************************************
        'DESCRIPTION: Show the HTML control
        '**************************************************************************************

        Try
            If rdoHTML.Checked Then
                'Set the WebText Control to visible
                txtHTML.Visible = True
                ' Focus is set after the control becomes visible, because a hidden control cannot
                ' take focus.
                txtHTML.Focus()
                'Set the Plain Text Control to invisible
                txtPlainText.Visible = False
            Else
                'Set the Plain Text Control to visible
                txtPlainText.Visible = True
                ' Same order as above: show the control first, then focus it.
                txtPlainText.Focus()
                'Set the WebText Control to invisible
                txtHTML.Visible = False
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetHTMLText()
        '**************************************************************************************
        'DESCRIPTION: Copy the HTML text into the plain text box
        '**************************************************************************************

        Try
            ' This exact markup counts as no content, so a blank editor gives an empty plain-text
            ' box rather than markup.
            If txtHTML.BodyHtml = "<P>&nbsp;</P>" Then txtHTML.BodyHtml = String.Empty
            txtPlainText.Text = txtHTML.BodyHtml
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

End Class
