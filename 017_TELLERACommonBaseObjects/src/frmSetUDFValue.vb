' Shows a dialog that edits one user-defined field value; which editor appears depends on the
' field type (date, number, single-line or multi-line text, single-select combo or multi-select
' checked grid). FillForm runs on Load: it loads the starting value into the matching control and
' records the list IDs picked at the start. For list fields, SetDependencies queries the database
' for dependent fields tied to the current selection and rebuilds their child controls, and every
' selection change runs it again. After OK, callers read UDFValue, ItemDescription,
' GetDependentUDFs and ClearParentItemIDs, which all derive from the control state at that moment.
Imports System.Data.SqlClient
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals

Public Class frmSetUDFValue
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Private intUDFID As Integer
    Private intUDFTypeID As Constants.UDFFieldType
    ''' <summary>
    ''' Starting value passed by the caller; only FillForm reads it, so edits are read back from the
    ''' controls rather than from here.
    ''' </summary>
    Private objUDFValue As Object
    Private blnMultiLineValue As Boolean
    Private blnAllowMultiSelect As Boolean
    ''' <summary>
    ''' List item IDs that were selected when the form loaded; UDFValue compares the current
    ''' selection against them to find items that were deselected.
    ''' </summary>
    Private gintSelected As List(Of Integer)
    ''' <summary>
    ''' Snapshot of the dependent field values taken by SetDependencies just before it disposes the
    ''' old controls, so values typed by the user survive a rebuild.
    ''' </summary>
    Private gDependentUDFs As List(Of DependentUDF)

    Public ReadOnly Property UDFValue() As Object
        Get
            Dim objValue As Object
            Dim intValues As New List(Of Integer)
            ' Builds the value from the live control for the field type; any type not handled here
            ' returns Nothing.
            Select Case intUDFTypeID

                Case Constants.UDFFieldType.Date
                    objValue = Me.calValue.DateSelected
                Case Constants.UDFFieldType.List
                    ' Reading this property has a side effect: every originally selected ID that
                    ' is no longer selected is appended to ClearParentItemIDs on each read.
                    If blnAllowMultiSelect Then
                        Dim row As DataGridViewRow
                        Dim blnChecked As Boolean
                        intValues.Clear()
                        For Each row In Me.dgvPicker.Rows
                            If CType(row.Cells("Checked").EditedFormattedValue, Boolean) Then
                                intValues.Add(CInt(row.Cells("ID").Value))
                                blnChecked = True
                            End If
                        Next
                        ' Example: loaded with "3,7", the user unchecks 7 and checks 9, so
                        ' intValues is [3,9], the result is "3,9", and 7 is added to
                        ' ClearParentItemIDs.
                        For Each intSelected As Integer In gintSelected
                            If Not intValues.Contains(intSelected) Then
                                'Clear out any children item values that would come from this unchecked item
                                'But keep the items that were already checked
                                ClearParentItemIDs.Add(intSelected)
                            End If
                        Next
                        ' When no row is checked the empty marker EMSIDNothing is returned, not an
                        ' empty string.
                        If Not blnChecked Then
                            objValue = Constants.EMSIDNothing
                        Else
                            objValue = String.Join(",", intValues.ToArray)
                        End If
                    Else
                        'Single select. If a different value is selected then the initial selected value, add it to cleared parent items list
                        If gintSelected.Count = 1 AndAlso Not gintSelected.Contains(Me.cboValue.CheckValueSelected) Then
                            '' items were cleared
                            ClearParentItemIDs.Add(gintSelected(0))
                        End If
                        ' Single select returns the combo's checked value, which is EMSIDNothing
                        ' when nothing is chosen (SetDependencies and cboValue_Leave rely on
                        ' this).
                        objValue = Me.cboValue.CheckValueSelected
                    End If
                Case Constants.UDFFieldType.Number
                    ' Number values are returned as the raw text; btnOK_Click only rejects the
                    ' text if it is not empty and not numeric.
                    objValue = Me.numValue.Text
                Case Constants.UDFFieldType.AlphaNum
                    If blnMultiLineValue Then
                        objValue = Me.txtMultiLineValue.Text
                    Else
                        objValue = Me.txtValue.Text
                    End If
                Case Else
                    objValue = Nothing
            End Select
            Return objValue
        End Get
    End Property

    Public ReadOnly Property ItemDescription() As String
        Get
            ' For multi-select the stored value is a comma list of IDs, so the readable text comes
            ' from the database rather than from a control.
            If blnAllowMultiSelect Then
                Dim accessComponent As New DataAccessComponent
                Dim parameters As SqlParameterCollection = accessComponent.ParameterCollection()
                With parameters
                    .Add("@UDFTypeID", SqlDbType.Int).Value = intUDFID
                    ' Reading UDFValue here also triggers its ClearParentItemIDs side effect.
                    .Add("@Value", SqlDbType.NVarChar).Value = UDFValue
                End With
                Dim dataReader As DataTableReader = accessComponent.ExecuteReader("tellera_COM_GetListUDFValue", parameters)
                Dim strDescription As String = String.Empty
                ' Only the first returned row is used; with no rows the description stays empty.
                If dataReader.Read Then
                    strDescription = TELLERA.Common.Globals.Functions.Nz(dataReader("UDFValue"), String.Empty)
                End If
                dataReader.Close()
                accessComponent.Dispose()
                parameters = Nothing
                dataReader = Nothing
                Return strDescription
            Else
                Return Me.cboValue.Text
            End If
        End Get
    End Property

    ''' <summary>
    ''' Dependent field controls currently on pnlList, in the order they were added;
    ''' GetDependentUDFs reads values from them.
    ''' </summary>
    Private Property DependentUDFs() As New List(Of DependentUDFControl)

    Public Sub New(ByVal intID As Integer, ByVal strUDFDescription As String, _
    ByVal intUDFType As Constants.UDFFieldType, _
    ByVal objValue As Object, ByVal blnMultiLine As Boolean)

        ' Shorter overload that leaves multi-select off.
        Me.New(intID, strUDFDescription, intUDFType, objValue, blnMultiLine, False)

    End Sub

    Public Sub New(ByVal intID As Integer, ByVal strUDFDescription As String, _
    ByVal intUDFType As Constants.UDFFieldType, _
    ByVal objValue As Object, ByVal blnMultiLine As Boolean, ByVal blnMultiSelect As Boolean)

        InitializeComponent()
        ' The field description becomes the dialog caption.
        Me.Text = strUDFDescription
        intUDFID = intID
        intUDFTypeID = intUDFType
        objUDFValue = objValue
        blnMultiLineValue = blnMultiLine
        blnAllowMultiSelect = blnMultiSelect

    End Sub

    Private Sub frmSetUDFValue_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

#Region " Dependency Controls "

    ''' <summary>
    ''' Assigning Nothing to an Integer gives 0, so both parent values default to 0 unless the
    ''' caller sets them; they are sent as parameters in SetDependencies.
    ''' </summary>
    Public Property ParentID As Integer = Nothing
    Public Property ParentTypeID As Integer = Nothing
    ''' <summary>
    ''' Dependent values the caller already edited; SetDependencies prefers these over both the
    ''' saved snapshot and the database defaults.
    ''' </summary>
    Public Property EditedDependencies As List(Of DependentUDF)
    ''' <summary>
    ''' Created fresh in FillForm and filled only through reads of UDFValue.
    ''' </summary>
    Public Property ClearParentItemIDs As List(Of Integer)

#End Region

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Try
            ' Moving focus to the button makes the active editor run its Leave and validation
            ' handlers, so pending edits count before the checks below.
            btnOK.Focus()
            If intUDFTypeID = Constants.UDFFieldType.Number _
            AndAlso Me.numValue.Text <> String.Empty _
            AndAlso Not IsNumeric(Me.numValue.Text) Then
                ' Because of the throw, DialogResult is never set, so the error handler reports
                ' the message and the dialog stays open.
                Throw New Exception("Value must be numeric.", Globals.Variables.TELLERAException)
            End If

            ' A required dependent field fails if it is blank or holds the EMSIDNothing marker,
            ' compared as strings.
            For Each udf As DependentUDF In GetDependentUDFs()
                If udf.RequiredType = Constants.UDFRequiredType.Required Then
                    If udf.FieldValue.ToString = String.Empty OrElse udf.FieldValue.ToString = Constants.EMSIDNothing.ToString Then
                        Throw New Exception(udf.Description & " is required.", Globals.Variables.TELLERAException)
                    End If
                End If
            Next
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub frmSetUDFValue_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Try

            ' The grid column width is only adjusted while the multi-select panel is showing.
            If Me.pnlMultiSelect.Visible Then
                Me.dgvPicker.SetLastColumnWidth()
            End If

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Both committing a combo choice and validating its value rebuild the dependent fields.
    ''' </summary>
    Private Sub cboValue_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboValue.SelectionChangeCommitted, cboValue.SelectedValueValidated

        SetDependencies()

    End Sub

    Private Sub cboValue_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboValue.Leave
        Try
            ' When focus leaves an empty combo, the rebuild removes all dependent controls,
            ' because SetDependencies stops early when nothing is selected.
            If cboValue.CheckValueSelected = Constants.EMSIDNothing Then
                'SET DEPENDENCIES TO HIDDEN
                SetDependencies()
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvPicker_CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvPicker.CheckChanged

        SetDependencies()

    End Sub

#Region " Methods "

    ''' <summary>
    ''' Builds new DependentUDF objects from the current controls, so the values reflect any edits
    ''' made in the child controls.
    ''' </summary>
    Public Function GetDependentUDFs() As List(Of DependentUDF)

        Dim udfList As New List(Of DependentUDF)
        For Each control As DependentUDFControl In DependentUDFs
            udfList.Add(control.GetDependentUDF)
        Next
        Return udfList

    End Function

    Private Sub FillForm()

        Try
            ' State is reset on every load, so the selections recorded below describe only the
            ' starting value.
            Me.ClearParentItemIDs = New List(Of Integer)
            Me.gintSelected = New List(Of Integer)
            Me.gDependentUDFs = New List(Of DependentUDF)
            Select Case intUDFTypeID
                Case Constants.UDFFieldType.Date
                    ' A value that is not a valid date leaves the calendar at its default.
                    If Not objUDFValue Is Nothing AndAlso IsDate(objUDFValue) Then
                        Me.calValue.DateSelected = CDate(objUDFValue)
                    End If
                    Me.pnlList.Visible = False
                    Me.pnlNonList.Visible = True
                    Me.calValue.Visible = True
                Case Constants.UDFFieldType.List
                    Me.pnlList.Visible = True
                    Me.pnlNonList.Visible = False
                    If blnAllowMultiSelect Then
                        Me.Label2.Text = "Values:"
                        Me.dgvPicker.ColumnsVisible = 3
                        Me.dgvPicker.HiddenColumns.Add(0)
                        Me.dgvPicker.DataSource = List.UDFDefinitionItems(Me.intUDFID, False)
                        Dim lstSelectedValues As List(Of String)
                        If Not objUDFValue Is Nothing AndAlso objUDFValue.ToString <> String.Empty Then
                            ' Values are matched by string against each row's ID text, so "3,7"
                            ' checks the rows with IDs 3 and 7.
                            lstSelectedValues = New List(Of String)(objUDFValue.ToString.Split(","c))
                            For Each row As DataGridViewRow In Me.dgvPicker.Rows
                                If lstSelectedValues.IndexOf(row.Cells("ID").Value.ToString) > -1 Then
                                    row.Cells("Checked").Value = True
                                    gintSelected.Add(CInt(row.Cells("ID").Value))
                                End If
                            Next
                        End If
                        Me.pnlMultiSelect.Visible = True
                    Else

                        Me.cboValue.DataSource = List.UDFDefinitionItems(Me.intUDFID, False)
                        ' A non-numeric starting value clears the combo instead of selecting an
                        ' item.
                        If Not objUDFValue Is Nothing AndAlso IsNumeric(objUDFValue) Then
                            Me.cboValue.SelectedValue = objUDFValue
                            gintSelected.Add(objUDFValue)
                        Else
                            Me.cboValue.SelectNothing()
                        End If
                        Me.pnlItem.Visible = True
                    End If
                    ' Builds the dependent fields for the starting selection before the user
                    ' changes anything.
                    SetDependencies()
                Case Constants.UDFFieldType.Number
                    If Not objUDFValue Is Nothing AndAlso IsNumeric(objUDFValue) Then
                        Me.numValue.Text = objUDFValue
                    End If
                    Me.pnlList.Visible = False
                    Me.pnlNonList.Visible = True
                    Me.numValue.Visible = True

                Case Constants.UDFFieldType.AlphaNum
                    Me.pnlList.Visible = False
                    Me.pnlNonList.Visible = True
                    If blnMultiLineValue Then
                        If Not objUDFValue Is Nothing AndAlso objUDFValue.ToString <> String.Empty Then
                            Me.txtMultiLineValue.Text = objUDFValue
                        End If
                        Me.txtMultiLineValue.Visible = True
                    Else
                        If Not objUDFValue Is Nothing AndAlso objUDFValue.ToString <> String.Empty Then
                            Me.txtValue.Text = objUDFValue
                        End If
                        Me.txtValue.Visible = True
                    End If
            End Select

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmSetUDFValue_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' A Static local in an instance method keeps its value per form instance, so the editor
        ' gets focus only on the first activation.
        Static intActiveOnce As Boolean

        Try
            If Not intActiveOnce Then
                intActiveOnce = True
                Select Case intUDFTypeID
                    Case Constants.UDFFieldType.Date
                        Me.calValue.Focus()
                    Case Constants.UDFFieldType.List
                        If blnAllowMultiSelect Then
                            Me.dgvPicker.Focus()
                        Else
                            Me.cboValue.Focus()
                        End If
                    Case Constants.UDFFieldType.Number
                        Me.numValue.Focus()
                    Case Constants.UDFFieldType.AlphaNum
                        If blnMultiLineValue Then
                            Me.txtMultiLineValue.Focus()
                        Else
                            Me.txtValue.Focus()
                        End If
                End Select
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#Region " Dependent UDFs "

    Private Sub AddDependentUDF(ByVal udf As DependentUDF)

        Try
            Dim control As New DependentUDFControl
            control.SetDependentUDF(udf)
            control.Dock = DockStyle.Top
            ' Adding a control to pnlList with BringToFront docks it after the controls already
            ' there, so dependent fields stack in the order the rows arrive.
            Me.pnlList.Controls.Add(control)
            control.BringToFront()
            DependentUDFs.Add(control)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetDependencies()

        Try
            'Clear and place any existing dependent controls on the form
            Dim oldDependentUDFs As New List(Of DependentUDFControl)
            ' Each control's value is copied into gDependentUDFs before it is removed and
            ' disposed, so the rebuild below can restore values for fields that still apply.
            gDependentUDFs.Clear()
            For Each ctl As Control In Me.pnlList.Controls
                If TypeOf ctl Is DependentUDFControl Then
                    oldDependentUDFs.Add(ctl)
                End If
            Next
            For Each control As DependentUDFControl In oldDependentUDFs
                gDependentUDFs.Add(control.GetDependentUDF)
                Me.pnlList.Controls.Remove(control)
                control.Dispose()
            Next

            ' The tracking list is cleared even when the method exits early below, so
            ' GetDependentUDFs then returns an empty list.
            DependentUDFs.Clear()

            'Add any dependent controls
            Me.pnlMultiSelect.Dock = DockStyle.Fill

            Dim intSelected As New List(Of Integer)
            If Me.blnAllowMultiSelect Then
                Dim row As DataGridViewRow
                For Each row In Me.dgvPicker.Rows
                    If CType(row.Cells("Checked").EditedFormattedValue, Boolean) Then
                        intSelected.Add(CInt(row.Cells("ID").Value))
                    End If
                Next
                ' With nothing selected there are no dependents to show, so only the removal above
                ' takes effect.
                If intSelected.Count = 0 Then Exit Sub
            Else
                If Me.cboValue.CheckValueSelected = Constants.EMSIDNothing Then Exit Sub
                intSelected.Add(Me.cboValue.CheckValueSelected)
            End If

            Dim accessComponent As New DataAccessComponent
            Dim parameters As SqlParameterCollection = accessComponent.ParameterCollection
            With parameters
                .Add("@ParentID", SqlDbType.Int).Value = Me.ParentID
                .Add("@ParentTypeID", SqlDbType.Int).Value = Me.ParentTypeID
                ' The selected IDs are sent to the database as one XML parameter, and the rows
                ' come back sorted by Sequence, then Description.
                .Add("@UDFItemsList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(intSelected, "UDFItems")
            End With
            Dim view As DataView = accessComponent.Retrieve("tellera_CFG_Edit_DependentUDFs", "Sequence, Description", parameters)
            If view.Count > 0 Then
                Me.pnlMultiSelect.Dock = DockStyle.Top
                Me.pnlMultiSelect.Height = 180
            End If
            For Each rowView As DataRowView In view
                ' Rows are matched on UDFTypeID equal to the row's ID; a caller-edited dependency
                ' is reused as is.
                Dim editedUDF As DependentUDF = (From d As DependentUDF In Me.EditedDependencies _
                                                    Where d.UDFTypeID = rowView.Item("ID")).FirstOrDefault
                If Not editedUDF Is Nothing Then
                    AddDependentUDF(editedUDF)
                Else
                    Dim newDependentUDF As New DependentUDF
                    With newDependentUDF
                        .UDFTypeID = rowView.Item("ID")
                        .Description = rowView.Item("Description")
                        Dim savedDependentUDF As DependentUDF = (From d As DependentUDF In Me.gDependentUDFs _
                                                                Where d.UDFTypeID = .UDFTypeID).FirstOrDefault
                        ' A field with no snapshot, shown for the first time, takes its default
                        ' FieldValue from the row, or an empty string if that value is null.
                        If IsNothing(savedDependentUDF) Then
                            'Setting to original values if new 
                            .FieldValue = TELLERA.Common.Globals.Functions.Nz(rowView.Item("FieldValue"), String.Empty)
                        Else
                            'Setting to saved dependent field values if user change the list type dependent udf 
                            'setting it back to the previously changed values 
                            If savedDependentUDF.FieldValue <> Nothing Then
                                If savedDependentUDF.FieldValue.ToString <> Constants.EMSIDNothing.ToString Then
                                    .FieldValue = savedDependentUDF.FieldValue
                                Else
                                    .FieldValue = String.Empty
                                End If
                            Else
                                .FieldValue = String.Empty
                            End If
                        End If
                        ' Type, layout and requirement settings always come from the current row,
                        ' even when the value is restored from the snapshot.
                        .FieldType = rowView.Item("FieldType")
                        .Multiline = rowView.Item("Multiline")
                        .AllowMultiSelect = rowView.Item("AllowMultiSelect")
                        .RequiredType = rowView.Item("RequiredType")
                    End With
                    AddDependentUDF(newDependentUDF)
                End If
            Next
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

End Class
