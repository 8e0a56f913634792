' Imports a tab-separated text file of resources into the category given by CategoryID, under a
' rate schedule chosen in this dialog. The caller sets CategoryID, Load fills the rate schedule
' list, and Browse puts a path in the text box. Import reads column size limits from the database
' schema, then checks each line field by field. The accepted rows are sent as one XML document to
' a stored procedure. Validation throws at the first bad field, so nothing is saved from a file
' with any rejected line, and the error goes to the shared handler.
Imports TELLERA.Common
Imports TELLERA.Common.Constants

Public Class frmResourceImport
    Private intCategoryID As Integer

    Public WriteOnly Property CategoryID() As Integer
        Set(ByVal Value As Integer)
            intCategoryID = Value
        End Set
    End Property

    Private Sub OpenFile()
        Try

            ' The path box changes only when the user confirms the dialog, so cancelling keeps the
            ' path already entered.
            If opnFile.ShowDialog(Me) = DialogResult.OK Then
                txtFileLocation.Text = opnFile.FileName
            End If

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmResourceImport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub FillForm()
        Try

            cboRateSchedule.DataSource = List.RateSchedules(False)

        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs in order: input checks, column limits, file parse and validation, user confirmation,
    ''' then one stored procedure call. Any exception aborts the import and leaves the form open so
    ''' the user can correct the file and retry.
    ''' </summary>
    Private Sub ImportResources()
        ' Declared outside the Try so the Finally block can close the file however the method
        ' exits, including the early Exit Sub at the confirmation prompt.
        Dim Writer As System.IO.StreamReader = Nothing
        Try
            Dim strFileLine As String
            Dim dtRow As DataRow
            Dim strFields() As String
            Dim intColIndex As Integer
            Dim intMaxDescriptionLength As Integer
            Dim intMaxCategoryLength As Integer

            If txtFileLocation.Text = String.Empty OrElse Not My.Computer.FileSystem.FileExists(txtFileLocation.Text) Then
                Throw New Exception("File is missing or does not exist.", Globals.Variables.TELLERAException)
            End If

            If cboRateSchedule.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Throw New Exception("Rate Schedule is required.", Globals.Variables.TELLERAException)
            End If

            '----- Determine Column Maximum Lengths ------------------------------------------

            Dim dbData = New Common.DataAccessComponent()
            ' One parameter collection serves all three procedure calls, so it is cleared before
            ' each new set of parameters.
            Dim cmParameters As SqlClient.SqlParameterCollection = dbData.ParameterCollection
            Dim lstResources As New List(Of String)
            Dim lstErrors As New Globals.ErrorList

            cmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Resource
            cmParameters.Add("@ID", SqlDbType.Int).Value = 0

            ' Reads the result columns of the resource edit procedure. The ColumnSize of its
            ' Description column becomes the description length limit. If no such column is found,
            ' the limit stays 0 and any non-empty Description fails the length check.
            Dim dtgetSchema As DataTable = dbData.GetSchemaTable("tellera_CFG_Resource_Edit", cmParameters)

            For Each dtRow In dtgetSchema.Rows
                Dim strColumnNameChk As String = dtRow.Item("ColumnName").ToString
                'Description
                If strColumnNameChk = "Description" Then
                    intMaxDescriptionLength = CType(dtRow.Item("ColumnSize"), Integer)
                End If
            Next dtRow

            cmParameters.Clear()
            cmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Resource
            cmParameters.Add("@ID", SqlDbType.Int).Value = 0

            ' The same schema lookup on the category group procedure supplies the length limit
            ' applied to the Grouping field.
            dtgetSchema = dbData.GetSchemaTable("tellera_CFG_CategoryGroup_Edit", cmParameters)

            For Each dtRow In dtgetSchema.Rows
                Dim strColumnNameChk As String = dtRow.Item("ColumnName").ToString
                'Description
                If strColumnNameChk = "Description" Then
                    intMaxCategoryLength = CType(dtRow.Item("ColumnSize"), Integer)
                End If
            Next dtRow


            ' Attribute mapping makes GetXml produce one element per row, such as <Resources><Data
            ' Grouping="..." Description="..." .../></Resources>. That is the text passed as
            ' @ResourceList.
            Dim xmlResources As New DataSet("Resources")
            Dim xmlTable As DataTable = xmlResources.Tables.Add("Data")
            xmlTable.Columns.Add("Grouping", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("Description", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("Notes", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("Price", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("AvailableOnWeb", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("ExpressCheckout", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("Serves", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            xmlTable.Columns.Add("MinQuantity", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            Writer = My.Computer.FileSystem.OpenTextFileReader(txtFileLocation.Text)


            strFileLine = Writer.ReadLine

            Do While strFileLine IsNot Nothing

                dtRow = xmlTable.NewRow
                intColIndex = 0
                ' Field position decides meaning: 0 Grouping, 1 Description, 2 Notes, 3 Price, 4
                ' AvailableOnWeb, 5 ExpressCheckout, 6 Serves, 7 MinQuantity. Fields past index 7
                ' are ignored. Missing trailing fields leave their columns null in the XML.
                strFields = strFileLine.Split(ControlChars.Tab)

                For Each strField As String In strFields
                    ' Strips surrounding quotes, then collapses doubled quotes. For example, "12""
                    ' pan" becomes 12" pan. An empty line yields one empty field, which fails the
                    ' Grouping check below.
                    strField = strField.Trim(""""c).Replace("""""", """")

                    Select Case intColIndex
                        Case 0
                            'Grouping
                            If strField.Length = 0 Then
                                Throw New Exception("One or more records has no Grouping. Verify import file data.", Globals.Variables.TELLERAException)
                            End If

                            If strField.Length > intMaxCategoryLength Then
                                Throw New Exception("One or more records has a Grouping longer than " & CStr(intMaxCategoryLength) & " characters. Verify import file data.", Globals.Variables.TELLERAException)
                            End If

                            dtRow("Grouping") = strField

                        Case 1
                            'Description
                            If strField.Length = 0 Then
                                Throw New Exception("One or more records has no Description. Verify import file data.", Globals.Variables.TELLERAException)
                            End If

                            If strField.Length > intMaxDescriptionLength Then
                                Throw New Exception("One or more records has a Description longer than " & CStr(intMaxDescriptionLength) & " characters. Verify import file data.", Globals.Variables.TELLERAException)
                            End If

                            ' Compares against existing resources in this category only, with ID 0
                            ' so no existing record is excluded. lstErrors is never cleared, but
                            ' the first error throws anyway.
                            Globals.Functions.CheckForDuplicates("tblResource", "ResourceDescription", strField, "ID", 0.ToString(), lstErrors, "CategoryID = " & CStr(intCategoryID))
                            If lstErrors.ErrorsExist Then
                                Throw New Exception("One or more records already exist in this Category. Verify import file data.", Globals.Variables.TELLERAException)
                            End If

                            ' Catches repeats within the file itself. List.Contains compares
                            ' case-sensitively, so Chair and chair both pass this check.
                            If lstResources.Contains(strField) Then
                                Throw New Exception("One or more records contains duplicate Resource Descriptions. Verify import file data.", Globals.Variables.TELLERAException)
                            Else
                                lstResources.Add(strField)
                            End If

                            dtRow("Description") = strField

                        Case 2
                            'Notes
                            dtRow("Notes") = strField

                        Case 3
                            'Price
                            If strField = String.Empty Then
                                dtRow("Price") = "0.00"
                            ElseIf Not IsNumeric(strField) Then
                                Throw New Exception("One or more records contains invalid pricing data.", Globals.Variables.TELLERAException)
                            Else
                                dtRow("Price") = strField
                            End If

                        Case 4
                            'AvailableOnWeb
                            Select Case strField.ToLower

                                ' Only true (any case) gives 1. False, empty text or anything
                                ' else, such as yes, gives 0.
                                Case "true"
                                    dtRow("AvailableOnWeb") = "1"
                                Case "false"
                                    dtRow("AvailableOnWeb") = "0"
                                Case Else
                                    dtRow("AvailableOnWeb") = "0"

                            End Select

                        Case 5
                            'ExpressCheckout
                            Select Case strField.ToLower

                                Case "true"
                                    dtRow("ExpressCheckout") = "1"
                                Case "false"
                                    dtRow("ExpressCheckout") = "0"
                                Case Else
                                    dtRow("ExpressCheckout") = "0"

                            End Select

                        Case 6
                            'Serves
                            If strField = String.Empty Then
                                dtRow("Serves") = "0.00"
                            ElseIf Not IsNumeric(strField) OrElse CLng(strField) > 999999 Then
                                Throw New Exception("One or more records contains invalid Serves data.", Globals.Variables.TELLERAException)
                            Else
                                dtRow("Serves") = strField
                            End If

                        Case 7
                            'MinQuantity
                            If strField = String.Empty Then
                                dtRow("MinQuantity") = "0.00"
                            ElseIf Not IsNumeric(strField) OrElse CLng(strField) > 999999 Then
                                Throw New Exception("One or more records contains invalid Min. Quantity data.", Globals.Variables.TELLERAException)
                            Else
                                dtRow("MinQuantity") = strField
                            End If


                    End Select

                    intColIndex += 1
                Next strField


                ' A line with only one field has no Description and is dropped here without an
                ' error, so it does not count toward the confirmation total.
                If Globals.Functions.Nz(dtRow("Grouping"), String.Empty) <> String.Empty AndAlso Globals.Functions.Nz(dtRow("Description"), String.Empty) <> String.Empty Then
                    'Add row to data table
                    xmlTable.Rows.Add(dtRow)
                End If


                strFileLine = Writer.ReadLine

            Loop

            ' Button2 (No) is the default, so pressing Enter cancels. Cancelling returns before
            ' any database write.
            If (MessageBox.Show("You are about to import " & CStr(xmlTable.Rows.Count) & " Resources. Is it OK to continue?", "Import Resources", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No) Then
                Exit Sub
            End If

            '----- Store Parent in Data Base --------------------------------------------------

            cmParameters.Clear()
            cmParameters.Add("@CategoryID", SqlDbType.Int).Value = intCategoryID
            ' SelectedValue is passed straight through. The earlier check ensures a schedule has
            ' been chosen.
            cmParameters.Add("@RateScheduleID", SqlDbType.Int).Value = cboRateSchedule.SelectedValue
            cmParameters.Add("@ResourceList", SqlDbType.Xml).Value = xmlResources.GetXml

            ' The whole validated set goes in a single call. DialogResult is set to OK only after
            ' this call returns.
            dbData.Execute("tellera_CFG_Resource_Import", cmParameters)
            '------------------------------------------------------------------------------------

            DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' Validation messages and database errors both end here, and the dialog stays open.
            Globals.Functions.ErrorHandler(ex)
        Finally
            ' Closes the file on every exit path once it has been opened. The check skips this
            ' when validation failed before the file was opened.
            If Writer IsNot Nothing Then
                Writer.Close()
                Writer.Dispose()
            End If
        End Try
    End Sub

    Private Sub btnBrowse_Click(sender As System.Object, e As System.EventArgs) Handles btnBrowse.Click
        OpenFile()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnImport_Click(sender As System.Object, e As System.EventArgs) Handles btnImport.Click
        ImportResources()
    End Sub
End Class
