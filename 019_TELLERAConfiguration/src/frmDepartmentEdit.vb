' Edits a Department object that the constructor hands to the base form, which keeps it as
' TELLERAObject. FillForm copies the department's properties into the controls, and GetFieldValues
' writes the control values back onto the same object; each calls its base version first. While
' the form is open, the handlers keep the logo preview, the address layout and the window caption
' in step with the user's input. Choosing a logo records the selected file's path on the
' department, and deleting the logo clears the department's stored image bytes.
Imports TELLERA.Common.Globals

Public Class frmDepartmentEdit

#Region " Windows Methods "

    Public Sub New(ByVal objDepartment As Department)

        ' the department is passed to the base constructor before the designer controls are
        ' created.
        MyBase.New(objDepartment)

        InitializeComponent()

    End Sub

#End Region

#Region " Private Methods "

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try

            'display the open dialog
            Dim result As DialogResult = opnLogo.ShowDialog(Me)

            'verify valid file was selected
            If result = DialogResult.OK Then

                'get the selected picture
                Try

                    'get the selected image
                    Dim objNewImage As System.Drawing.Image
                    ' the file image is copied into a new Bitmap so that disposing the file-based
                    ' image at End Using releases the file, and the picture box keeps only the
                    ' copy.
                    Using objFileImage As System.Drawing.Image = System.Drawing.Image.FromFile(opnLogo.FileName)
                        objNewImage = New System.Drawing.Bitmap(objFileImage)
                    End Using
                    ' the old image is disposed only after the picture box holds the new one, so
                    ' the control never points at a disposed image.
                    Dim objOldImage As System.Drawing.Image = Me.picLogo.Image
                    Me.picLogo.Image = objNewImage
                    If objOldImage IsNot Nothing Then objOldImage.Dispose()

                    'store the file name
                    CType(Me.TELLERAObject, Department).StoredFilePath = opnLogo.FileName

                    'set the status of the delete button based on 
                    btnDeleteImage.Enabled = True

                    'copy the file name as the description
                    'if the description is blank.
                    If (Me.txtLogoDescription.Text = String.Empty) Then
                        ' Builds a default description from the file name: drops the folder and
                        ' the extension, then keeps at most 50 characters. For example,
                        ' "C:\Logos\acme.jpg" gives "acme".
                        Me.txtLogoDescription.Text = Strings.Left(IO.Path.GetFileNameWithoutExtension(opnLogo.FileName), 50)
                    End If
                Catch
                    ' any failure inside this block, not only an unreadable image, ends here with
                    ' this message, and the earlier steps that did run are kept.
                    MessageBox.Show("Selected file is not a valid image file.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End Try
            End If

        Catch oExcp As Exception
            ' failures outside the image block, such as opening the dialog, go to the shared error
            ' handler.
            Functions.ErrorHandler(oExcp)
        End Try
    End Sub

    Private Sub btnDeleteImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteImage.Click
        Try

            'clear the picture box
            Dim objOldImage As System.Drawing.Image = picLogo.Image
            ' the box is cleared before the old image is disposed, for the same reason as when
            ' browsing.
            picLogo.Image = Nothing
            If objOldImage IsNot Nothing Then objOldImage.Dispose()

            'clear the image from the object
            CType(Me.TELLERAObject, Department).StoredFile = Nothing

            'set the focus back to the description
            txtLogoDescription.Focus()

            'disable the delete button
            btnDeleteImage.Enabled = False
        Catch oExcp As Exception
            Functions.ErrorHandler(oExcp)
        End Try
    End Sub


    ''' <summary>
    ''' switches the address between a single city box and the city, state and zip layout.
    ''' </summary>
    Private Sub chkInternational_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkInternational.CheckedChanged
        Try
            If chkInternational.Checked = True Then
                lblCityStateZip.Text = "City:"
                ' state and zip are emptied, so GetFieldValues saves empty values for them while
                ' the international format is on; unchecking does not bring the old text back.
                txtState.Text = String.Empty
                txtZipCode.Text = String.Empty
                txtState.Visible = False
                txtZipCode.Visible = False
                ' the city box is widened to match the country box below it.
                txtCity.Width = txtCountry.Width
            Else
                lblCityStateZip.Text = "City ST Zip:"
                txtState.Visible = True
                txtZipCode.Visible = True
                ' the city box is sized to stop 8 pixels short of the state box; for example, with
                ' City.Left = 100 and State.Left = 300 the width is 192.
                txtCity.Width = txtState.Left - 8 - txtCity.Left
            End If
        Catch oExcp As Exception
            Functions.ErrorHandler(oExcp)
        End Try
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            ' the caption follows the description as it is typed.
            Me.Text = txtDescription.Text
        Catch oExcp As Exception
            Functions.ErrorHandler(oExcp)
        End Try
    End Sub

#End Region

#Region " Protected Methods "

    Protected Overrides Sub FillForm()

        Try
            MyBase.FillForm()

            ' the wait cursor is reset in Finally, so it is restored even when filling fails.
            Me.Cursor = Cursors.WaitCursor

            'initialize the location of the open file dialog
            opnLogo.InitialDirectory = System.Environment.GetFolderPath(System.Environment.SpecialFolder.MyDocuments)

            'populate the controls with the object
            txtDescription.Text = CType(Me.TELLERAObject, Department).Department
            ' an empty description leaves the form's existing caption in place.
            If txtDescription.Text <> String.Empty Then
                Me.Text = txtDescription.Text
            End If
            txtAddress1.Text = CType(Me.TELLERAObject, Department).Address1
            txtAddress2.Text = CType(Me.TELLERAObject, Department).Address2
            txtCity.Text = CType(Me.TELLERAObject, Department).City
            txtState.Text = CType(Me.TELLERAObject, Department).State
            txtZipCode.Text = CType(Me.TELLERAObject, Department).ZipCode
            txtCountry.Text = CType(Me.TELLERAObject, Department).Country
            txtPhone.Text = CType(Me.TELLERAObject, Department).Phone
            txtFax.Text = CType(Me.TELLERAObject, Department).Fax
            txtEmailAddress.Text = CType(Me.TELLERAObject, Department).EmailAddress
            txtNotes.Text = CType(Me.TELLERAObject, Department).Notes
            txtInvoicePrefix.Text = CType(Me.TELLERAObject, Department).InvoicePrefix
            txtNextInvoiceNo.Value = CType(Me.TELLERAObject, Department).NextInvoiceNo
            txtInvoiceSuffix.Text = CType(Me.TELLERAObject, Department).InvoiceSuffix
            ' setting Checked runs chkInternational_CheckedChanged; when it becomes True, that
            ' handler clears the state and zip just loaded above and hides their boxes.
            chkInternational.Checked = CType(Me.TELLERAObject, Department).InternationalFormat
            txtLogoDescription.Text = CType(Me.TELLERAObject, Department).LogoDescription
            chkAlignRight.Checked = CType(Me.TELLERAObject, Department).PageAlignRight
            numTransactionLockDays.Value = CType(Me.TELLERAObject, Department).TransactionLockDays
            ' the stored bytes are decoded through a memory stream; if decoding fails the error is
            ' ignored, the picture stays empty and the delete button is left as it was.
            If CType(Me.TELLERAObject, Department).StoredFile IsNot Nothing Then
                Try
                    picLogo.Image = System.Drawing.Image.FromStream(New System.IO.MemoryStream(CType(Me.TELLERAObject, Department).StoredFile))
                    btnDeleteImage.Enabled = True
                Catch
                End Try
            End If
            ' both pickers are given the same HeaderFields value.
            pikConfirmationHeaderFields.Items = CType(Me.TELLERAObject, Department).HeaderFields
            pikInvoiceHeaderFields.Items = CType(Me.TELLERAObject, Department).HeaderFields
            ' spell checking is attached only to the description and notes boxes.
            AddSpellCheckControls(txtDescription, txtNotes)

        Catch oExcp As Exception
            Functions.ErrorHandler(oExcp)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub GetFieldValues()

        MyBase.GetFieldValues()

        CType(Me.TELLERAObject, Department).Department = txtDescription.Text
        CType(Me.TELLERAObject, Department).Address1 = txtAddress1.Text
        CType(Me.TELLERAObject, Department).Address2 = txtAddress2.Text
        CType(Me.TELLERAObject, Department).City = txtCity.Text
        CType(Me.TELLERAObject, Department).State = txtState.Text
        CType(Me.TELLERAObject, Department).ZipCode = txtZipCode.Text
        CType(Me.TELLERAObject, Department).Country = txtCountry.Text
        CType(Me.TELLERAObject, Department).Phone = txtPhone.Text
        CType(Me.TELLERAObject, Department).Fax = txtFax.Text
        CType(Me.TELLERAObject, Department).EmailAddress = txtEmailAddress.Text
        CType(Me.TELLERAObject, Department).Notes = txtNotes.Text
        CType(Me.TELLERAObject, Department).InvoicePrefix = txtInvoicePrefix.Text
        ' NumericUpDown values are Decimal, and CInt rounds them to the nearest integer.
        CType(Me.TELLERAObject, Department).NextInvoiceNo = CInt(txtNextInvoiceNo.Value)
        CType(Me.TELLERAObject, Department).InvoiceSuffix = txtInvoiceSuffix.Text
        CType(Me.TELLERAObject, Department).InternationalFormat = chkInternational.Checked
        CType(Me.TELLERAObject, Department).LogoDescription = txtLogoDescription.Text
        CType(Me.TELLERAObject, Department).PageAlignRight = chkAlignRight.Checked
        CType(Me.TELLERAObject, Department).TransactionLockDays = CInt(numTransactionLockDays.Value)
        ' the department's header fields are read back from the confirmation picker.
        CType(Me.TELLERAObject, Department).HeaderFields = pikConfirmationHeaderFields.Items

    End Sub

#End Region

End Class
