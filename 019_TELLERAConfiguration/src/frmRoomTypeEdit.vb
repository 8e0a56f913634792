' Edits a room type's description, web availability and display image. The image is either none, a
' built-in SVG picked from a combo box, or an uploaded custom file. FillForm copies the RoomType
' into the controls. The radio-button handler then enables the matching controls and clears any
' custom image. Uploads are checked for extension and size, and their path is kept so that
' GetFieldValues reads the file bytes at save time. Default images are resource byte arrays whose
' keys, with underscores shown as spaces, fill the combo list.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Resources
Imports System.Globalization
Imports Svg

Partial Public Class frmRoomTypeEdit
	Inherits EditForm

	Private strfileName, strextention As String

	Public Sub New(ByVal objRoomType As RoomType)

		MyBase.New(objRoomType)

		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub

	''' <summary>
	''' Handles CheckedChanged for all three radios; Select Case True runs the branch of the first
	''' radio that is currently checked.
	''' </summary>
	Private Sub rdoNoDisplayImage_Click(ByVal sender As Object, ByVal e As EventArgs) Handles rdoNoDisplayImage.CheckedChanged, rdoDefaultDisplayImages.CheckedChanged, rdoCustomDisplayImage.CheckedChanged
		Select Case True
			Case rdoNoDisplayImage.Checked
				cboDefaultDisplayImages.Enabled = False
				btnUploadImage.Enabled = False
				btnRemoveCustomDisplayImage.Enabled = False

				rdoNoDisplayImage.ForeColor = SystemColors.WindowText
				rdoDefaultDisplayImages.ForeColor = SystemColors.GrayText
				rdoCustomDisplayImage.ForeColor = SystemColors.GrayText

				Label1.ForeColor = SystemColors.GrayText
				Label2.ForeColor = SystemColors.GrayText
				Label3.ForeColor = SystemColors.GrayText

				If rdoNoDisplayImage.Text <> "" Then
					btnRemoveCustomDisplayImage_Click(sender, e)
				End If

			Case rdoDefaultDisplayImages.Checked
				cboDefaultDisplayImages.Enabled = True
				btnUploadImage.Enabled = False
				btnRemoveCustomDisplayImage.Enabled = False

				rdoDefaultDisplayImages.ForeColor = SystemColors.WindowText
				rdoNoDisplayImage.ForeColor = SystemColors.GrayText
				rdoCustomDisplayImage.ForeColor = SystemColors.GrayText

				Label1.ForeColor = SystemColors.GrayText
				Label2.ForeColor = SystemColors.GrayText
				Label3.ForeColor = SystemColors.GrayText

				If rdoNoDisplayImage.Text <> "" Then
					btnRemoveCustomDisplayImage_Click(sender, e)
				End If

				cboDefaultDisplayImages_SelectedValueChanged(sender, e)

			Case rdoCustomDisplayImage.Checked
				cboDefaultDisplayImages.Enabled = False
				btnUploadImage.Enabled = True
				btnRemoveCustomDisplayImage.Enabled = True

				rdoCustomDisplayImage.ForeColor = SystemColors.WindowText
				rdoNoDisplayImage.ForeColor = SystemColors.GrayText
				rdoDefaultDisplayImages.ForeColor = SystemColors.GrayText

				Label1.ForeColor = SystemColors.Highlight
				Label2.ForeColor = SystemColors.WindowText
				Label3.ForeColor = SystemColors.WindowText

				' Choosing custom always starts empty. This clears the picture and ImagePath, so
				' an image has to be uploaded again.
				btnRemoveCustomDisplayImage_Click(sender, e)
		End Select
	End Sub

	Private Sub btnRemoveCustomDisplayImage_Click(sender As Object, e As EventArgs) Handles btnRemoveCustomDisplayImage.Click
		txtCustomImgPath.Text = "< n o n e >"
		CType(TELLERAObject, RoomType).ImagePath = Nothing
		picImage.Image = Nothing
		picImage.Invalidate()
	End Sub

	''' <summary>
	''' Wired to SelectionChangeCommitted, so it fires only on user selection, not when
	''' SelectedValue is set in code. Reverses the underscore-to-space mapping of
	''' getDefaultImagesData, e.g. a shown "Double Room" looks up resource key "Double_Room".
	''' </summary>
	Private Sub cboDefaultDisplayImages_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDefaultDisplayImages.SelectionChangeCommitted
		Dim varNameOfResource As String = cboDefaultDisplayImages.SelectedItem.Row(0).ToString().Replace(" ", "_")
		Dim currBytes As Byte() = CType(My.Resources.ResourceManager.GetObject(varNameOfResource), Byte())
		' Every default image is treated as SVG, and drawSvgImg parses the bytes as such.
		CType(TELLERAObject, RoomType).ImageExtension = ".svg"
		drawSvgImg(currBytes)
	End Sub

	Private Sub btnUploadImage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUploadImage.Click
		If (opnImage.ShowDialog() = DialogResult.OK) Then
			Try
				Dim imgExtension As String = System.IO.Path.GetExtension(opnImage.FileName)
				If Not imageExtensionIsValid(imgExtension) Then
					MessageBox.Show("File extension " + imgExtension + " is not supported", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
					Return
				End If

				If (imgExtension.ToLower() = ".svg") Then
					Dim doc As SvgDocument = Svg.SvgDocument.Open(opnImage.FileName)
					If Not imageSizeValid(CInt(doc.Height), CInt(doc.Width)) Then
						MessageBox.Show("File size or aspect ratio is invalid")
						Return
					End If
					' The SVG is rendered to a bitmap only for preview; the saved bytes come from
					' the file in GetFieldValues.
					picImage.Image = doc.Draw()
				Else
					Dim img As Image = Image.FromFile(opnImage.FileName)
					If Not imageSizeValid(img.Height, img.Width) Then
						' The rejected image is disposed, since Image.FromFile holds the file
						' open.
						img.Dispose()
						MessageBox.Show("File size or aspect ratio is invalid")
						Return
					End If
					picImage.Image = img
				End If
				' Extension is stored as typed (e.g. ".PNG"); FillForm lowercases it before
				' comparing.
				CType(TELLERAObject, RoomType).ImageExtension = imgExtension
				CType(TELLERAObject, RoomType).ImagePath = opnImage.FileName
				txtCustomImgPath.Text = opnImage.FileName
			Catch ex As Exception
				MessageBox.Show("Selected file is not a valid image file.", "Error", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
			End Try

		End If
	End Sub

	Protected Overrides Sub FillForm()
		Try
			Me.Cursor = Cursors.WaitCursor
			MyBase.FillForm()

			txtDescription.Text = CType(TELLERAObject, RoomType).Description
			chkAvailableOnWeb.Checked = CType(TELLERAObject, RoomType).AvailableOnWeb

			If CType(TELLERAObject, RoomType).Image Is Nothing Then
				rdoNoDisplayImage.Checked = True
			Else
				' A DefaultImageID of -1 marks a custom image, matching what GetFieldValues writes
				' when the default radio is not checked.
				Dim isCustomImage As Boolean = (CType(TELLERAObject, RoomType).DefaultImageID = -1)
				Dim imgBytes As Byte() = CType(TELLERAObject, RoomType).Image
				Dim imgExtension As String = CType(TELLERAObject, RoomType).ImageExtension

				' Setting these radios runs the CheckedChanged handler, which clears or redraws
				' the picture. The stored image is therefore drawn only after this step.
				rdoDefaultDisplayImages.Checked = Not isCustomImage
				rdoCustomDisplayImage.Checked = isCustomImage

				If (imgExtension.ToLower() = ".svg") Then
					drawSvgImg(imgBytes)
				Else
					picImage.Image = Image.FromStream(New System.IO.MemoryStream(imgBytes))
				End If

				If (Not isCustomImage) Then
					' Setting SelectedValue in code does not raise SelectionChangeCommitted, so
					' the stored bytes drawn above stay displayed.
					Me.cboDefaultDisplayImages.SelectedValue = CType(TELLERAObject, RoomType).DefaultImageID
				End If
			End If
		Catch ex As Exception
			ErrorHandler(ex)
		Finally
			Me.Cursor = Cursors.Default
		End Try
	End Sub

	Protected Overrides Sub SetFieldDataSources()
		MyBase.SetFieldDataSources()

		cboDefaultDisplayImages.DataSource = getDefaultImagesData()
	End Sub

	Protected Overrides Sub SetLabels()
		MyBase.SetLabels()

		' Titles follow the configured singular room name rather than a fixed word.
		Me.Text = TELLERASettings.RoomTitleSingular & " Type"
		lblRoomType.Text = TELLERASettings.RoomTitleSingular & " Type:"
		tabDescription.Text = TELLERASettings.RoomTitleSingular & " Type"
	End Sub

	Protected Overrides Sub GetFieldValues()
		MyBase.GetFieldValues()
		CType(TELLERAObject, RoomType).Description = txtDescription.Text
		CType(TELLERAObject, RoomType).AvailableOnWeb = chkAvailableOnWeb.Checked

		' SelectedValue is the index given to the entry in getDefaultImagesData.
		CType(TELLERAObject, RoomType).DefaultImageID = If(rdoDefaultDisplayImages.Checked, CInt(cboDefaultDisplayImages.SelectedValue), -1)
		' Kept before clearing so a custom image loaded by FillForm, with no new upload, is saved
		' again unchanged.
		Dim existingImage As Byte() = CType(TELLERAObject, RoomType).Image
		' Cleared first so that "no image", or custom with no image shown, saves no image
		' bytes.
		CType(TELLERAObject, RoomType).Image = Nothing
		' After removal ImagePath is Nothing, and VB string comparison treats Nothing as equal to
		' String.Empty, so this branch is skipped.
		If (CType(TELLERAObject, RoomType).ImagePath <> String.Empty AndAlso rdoCustomDisplayImage.Checked) Then
			CType(TELLERAObject, RoomType).Image =
			My.Computer.FileSystem.ReadAllBytes(CType(TELLERAObject, RoomType).ImagePath)
		ElseIf (rdoCustomDisplayImage.Checked AndAlso picImage.Image IsNot Nothing) Then
			' Reached only when the picture still shows a loaded custom image, since switching to
			' custom clears picImage.
			CType(TELLERAObject, RoomType).Image = existingImage
		ElseIf (rdoDefaultDisplayImages.Checked) Then
			Dim varNameOfResource As String = cboDefaultDisplayImages.SelectedItem.Row(0).ToString().Replace(" ", "_")
			Dim currBytes As Byte() = CType(My.Resources.ResourceManager.GetObject(varNameOfResource), Byte())
			CType(TELLERAObject, RoomType).Image = currBytes
		End If

	End Sub

	''' <summary>
	''' Builds the combo's list of default images as Description/DefaultImageID rows. Only
	''' byte-array resources are included.
	''' </summary>
	Private Function getDefaultImagesData() As DataView
		Dim dv As DataView = New DataView()
		Dim dt As DataTable = New DataTable("Data")
		dt.Columns.Add("Description", System.Type.GetType("System.String"))
		dt.Columns.Add("DefaultImageID", System.Type.GetType("System.Int32"))

		Dim resourceSet As ResourceSet = gatherDefaultImageResources()

		Dim i As Integer = 0
		Dim r As DictionaryEntry
		For Each r In resourceSet
			' Other resource types are skipped and do not consume an index.
			If (TypeOf (r.Value) Is Byte()) Then
				Dim row As DataRow = dt.NewRow()
				row(0) = r.Key.ToString().Replace("_", " ")
				' The ID is the entry's position among byte-array resources in enumeration order,
				' not its place in the sorted view.
				row(1) = i
				dt.Rows.Add(row)
				i = i + 1
			End If
		Next

		dv.Table = dt
		dv.Sort = "Description ASC"
		Return dv

	End Function

	Private Sub drawSvgImg(imgBytes As Byte())
		Dim document As SvgDocument = Svg.SvgDocument.Open(Of SvgDocument)(New System.IO.MemoryStream(imgBytes))
		picImage.Image = document.Draw()
	End Sub

	''' <summary>
	''' Reads the invariant-culture set, creating it if needed, without falling back to parent
	''' cultures.
	''' </summary>
	Private Function gatherDefaultImageResources() As ResourceSet
		Return My.Resources.ResourceManager.GetResourceSet(CultureInfo.InvariantCulture, True, False)
	End Function

	''' <summary>
	''' Case-insensitive check of the extension including its dot; anything else, such as ".gif", is
	''' rejected.
	''' </summary>
	Private Function imageExtensionIsValid(ext As String) As Boolean
		Dim lowerExt As String = ext.ToLower()
		Return lowerExt.Equals(".png") OrElse
		  lowerExt.Equals(".jpg") OrElse
		  lowerExt.Equals(".jpeg") OrElse
		  lowerExt.Equals(".jpe") OrElse
		  lowerExt.Equals(".svg")
	End Function

	''' <summary>
	''' The image must be square with each side at most 300, e.g. 300x300 passes while 200x100 and
	''' 400x400 fail. There is no lower bound.
	''' </summary>
	Private Function imageSizeValid(height As Integer, width As Integer) As Boolean
		Dim aspectRationValid As Boolean = height = width
		Dim heightValid = height <= 300
		Dim widthValid = width <= 300

		Return If(heightValid AndAlso widthValid, aspectRationValid, False)
	End Function
End Class
