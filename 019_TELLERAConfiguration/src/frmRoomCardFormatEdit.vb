' Edits a RoomCardFormat: FillForm copies the object's description, orientation, margins, show
' flags, three field choices and five font/colour pairs into the controls and private fields, and
' GetFieldValues copies them back. Each font button goes through GetFont, which shows the shared
' fntFont dialog and leaves the chosen colour in clrFontColor for the caller to read straight
' after. The three field combos are kept mutually exclusive: SetRoomCardFields rebuilds each
' combo's list without the values picked in the other two, then enables or clears that field's
' font controls.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

Public Class frmRoomCardFormatEdit
    Inherits EditForm

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The format object is handed to the EditForm base, and every other method here reaches it
    ''' through MyBase.TELLERAObject cast back to RoomCardFormat.
    ''' </summary>
    Public Sub New(ByVal objRoomCardFormat As RoomCardFormat)

        MyBase.New(objRoomCardFormat)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub


#End Region

    ''' <summary>
    ''' Each Font field is Nothing while its item is not printed (show box unchecked or field
    ''' NotSelected), and GetFieldValues passes that Nothing on to the format object.
    ''' </summary>
    Private FontRoom As Drawing.Font
    Private FontDate As Drawing.Font
    Private FontField1 As Drawing.Font
    Private FontField2 As Drawing.Font
    Private FontField3 As Drawing.Font
    Private FontRoomColor As Drawing.Color
    Private FontDateColor As Drawing.Color
    Private FontField1Color As Drawing.Color
    Private FontField2Color As Drawing.Color
    Private FontField3Color As Drawing.Color
    ''' <summary>
    ''' Scratch slot written only by GetFont on OK; a caller must copy it as soon as GetFont returns
    ''' a font, because the next dialog overwrites it.
    ''' </summary>
    Private clrFontColor As Drawing.Color

#Region " Fields Events "
#Region " Field changes "

#Region " Combos "
    ''' <summary>
    ''' One handler serves all three field combos, so any change to one combo rebuilds the lists of
    ''' all three.
    ''' </summary>
    Private Sub cboField1_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboField1.SelectionChangeCommitted, cboField1.SelectedValueValidated, cboField2.SelectionChangeCommitted, cboField2.SelectedValueValidated, cboField3.SelectionChangeCommitted, cboField3.SelectedValueValidated
        SetRoomCardFields()
    End Sub
#End Region

#Region " Search Buttons "

    Private Sub btnSearchFontRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontRoom.Click
        Try
            ' GetFont returns Nothing when the dialog is cancelled or fails, so the stored font,
            ' colour and text stay as they were.
            Dim objFont As System.Drawing.Font = GetFont(FontRoom, FontRoomColor)
            If (objFont IsNot Nothing) Then
                FontRoom = objFont
                ' The colour comes from clrFontColor rather than the dialog, because GetFont hands
                ' back only the font.
                FontRoomColor = clrFontColor
                txtFontRoom.Text = GetFontDescription(FontRoom, FontRoomColor)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSearchFontDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontDate.Click
        Try
            Dim objFont As System.Drawing.Font = GetFont(FontDate, FontDateColor)
            If (objFont IsNot Nothing) Then
                FontDate = objFont
                FontDateColor = clrFontColor
                txtFontDate.Text = GetFontDescription(FontDate, FontDateColor)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSearchFontField1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontField1.Click
        Try
            Dim objFont As System.Drawing.Font = GetFont(FontField1, FontField1Color)
            If (objFont IsNot Nothing) Then
                FontField1 = objFont
                FontField1Color = clrFontColor
                txtFontField1.Text = GetFontDescription(FontField1, FontField1Color)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSearchFontField2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontField2.Click
        Try
            Dim objFont As System.Drawing.Font = GetFont(FontField2, FontField2Color)
            If (objFont IsNot Nothing) Then
                FontField2 = objFont
                FontField2Color = clrFontColor
                txtFontField2.Text = GetFontDescription(FontField2, FontField2Color)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSearchFontField3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontField3.Click
        Try
            Dim objFont As System.Drawing.Font = GetFont(FontField3, FontField3Color)
            If (objFont IsNot Nothing) Then
                FontField3 = objFont
                FontField3Color = clrFontColor
                txtFontField3.Text = GetFontDescription(FontField3, FontField3Color)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Checkboxes "

    ''' <summary>
    ''' The colour is reset to black on every toggle, so unchecking and checking again loses any
    ''' colour picked before.
    ''' </summary>
    Private Sub chkShowRoom_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowRoom.CheckedChanged
        Try
            'Black Color by default
            FontRoomColor = System.Drawing.Color.Black

            If (chkShowRoom.Checked = False) Then
                FontRoom = Nothing
                txtFontRoom.Text = String.Empty
                lblFontRoom.Enabled = False
                btnSearchFontRoom.Enabled = False
            Else
                ' A newly shown item starts with the form's own font, and the description is
                ' rebuilt so the text box is never empty while the item is on.
                FontRoom = Me.Font
                lblFontRoom.Enabled = True
                btnSearchFontRoom.Enabled = True
                txtFontRoom.Text = GetFontDescription(FontRoom, FontRoomColor)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the room checkbox, for the date font, label and button.
    ''' </summary>
    Private Sub chkShowDate_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowDate.CheckedChanged
        Try
            'Black Color by default
            FontDateColor = System.Drawing.Color.Black

            If (chkShowDate.Checked = False) Then
                FontDate = Nothing
                txtFontDate.Text = String.Empty
                lblFontDate.Enabled = False
                btnSearchFontDate.Enabled = False
            Else
                ' A newly shown date starts with the form's font in black.
                FontDate = Me.Font
                lblFontDate.Enabled = True
                btnSearchFontDate.Enabled = True
                txtFontDate.Text = GetFontDescription(FontDate, FontDateColor)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region
#End Region

#Region " Form/Fields Handling "

#Region " Form "

    ''' <summary>
    ''' Order matters here: the show checkboxes are set before the stored fonts are copied, so any
    ''' defaults their CheckedChanged handlers write are then replaced by the saved fonts. Font text
    ''' boxes are filled before SetRoomCardFields runs, so it finds them non-empty and keeps the
    ''' saved field fonts instead of swapping in the form font.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            txtDescription.Text = CType(MyBase.TELLERAObject, RoomCardFormat).Description
            chkPrintLanscape.Checked = CType(MyBase.TELLERAObject, RoomCardFormat).Landscape
            ' The margins are stored as Single on the object and widened to Double for the numeric
            ' boxes; GetFieldValues narrows them back.
            txtHeaderTopMargin.Value = CDbl(CType(MyBase.TELLERAObject, RoomCardFormat).HeaderTopMargin)
            txtBodyTopMargin.Value = CDbl(CType(MyBase.TELLERAObject, RoomCardFormat).BodyTopMargin)
            chkShowRoom.Checked = CType(MyBase.TELLERAObject, RoomCardFormat).ShowRoom
            chkShowDate.Checked = CType(MyBase.TELLERAObject, RoomCardFormat).ShowDate
            FontRoom = CType(MyBase.TELLERAObject, RoomCardFormat).FontRoom
            FontRoomColor = CType(MyBase.TELLERAObject, RoomCardFormat).FontRoomColor
            FontDate = CType(MyBase.TELLERAObject, RoomCardFormat).FontDate
            FontDateColor = CType(MyBase.TELLERAObject, RoomCardFormat).FontDateColor
            FontField1 = CType(MyBase.TELLERAObject, RoomCardFormat).FontField1
            FontField1Color = CType(MyBase.TELLERAObject, RoomCardFormat).FontField1Color
            FontField2 = CType(MyBase.TELLERAObject, RoomCardFormat).FontField2
            FontField2Color = CType(MyBase.TELLERAObject, RoomCardFormat).FontField2Color
            FontField3 = CType(MyBase.TELLERAObject, RoomCardFormat).FontField3
            FontField3Color = CType(MyBase.TELLERAObject, RoomCardFormat).FontField3Color

            ' A Nothing font leaves its text box as it was; for room and date the checkbox handler
            ' has already set that box.
            If (CType(MyBase.TELLERAObject, RoomCardFormat).FontRoom IsNot Nothing) Then
                txtFontRoom.Text = GetFontDescription(FontRoom, FontRoomColor)
            End If

            If (CType(MyBase.TELLERAObject, RoomCardFormat).FontDate IsNot Nothing) Then
                txtFontDate.Text = GetFontDescription(FontDate, FontDateColor)
            End If

            ' These selections can only match values present in the lists built by
            ' SetFieldDataSources; an unmatched one is caught by the EMSIDNothing checks in
            ' SetRoomCardFields.
            cboField1.SelectedValue = CType(MyBase.TELLERAObject, RoomCardFormat).Field1
            cboField2.SelectedValue = CType(MyBase.TELLERAObject, RoomCardFormat).Field2
            cboField3.SelectedValue = CType(MyBase.TELLERAObject, RoomCardFormat).Field3

            If (CType(MyBase.TELLERAObject, RoomCardFormat).FontField1 IsNot Nothing) Then
                txtFontField1.Text = GetFontDescription(FontField1, FontField1Color)
            End If

            If (CType(MyBase.TELLERAObject, RoomCardFormat).FontField2 IsNot Nothing) Then
                txtFontField2.Text = GetFontDescription(FontField2, FontField2Color)
            End If

            If (CType(MyBase.TELLERAObject, RoomCardFormat).FontField3 IsNot Nothing) Then
                txtFontField3.Text = GetFontDescription(FontField3, FontField3Color)
            End If

            ' Rebuilds the combo lists around the loaded selections and sets the enabled state of
            ' the field font controls.
            SetRoomCardFields()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Runs on success and after an error, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' With no current font the dialog opens on the form's font in black. On OK the font is
    ''' returned and its colour is left in clrFontColor; on cancel or error the result is Nothing
    ''' and clrFontColor is untouched.
    ''' </summary>
    Private Function GetFont(ByVal fnt As System.Drawing.Font, ByVal clr As System.Drawing.Color) As System.Drawing.Font
        Try
            If (fnt IsNot Nothing) Then
                fntFont.Font = fnt
                fntFont.Color = clr
            Else
                fntFont.Font = Me.Font
                fntFont.Color = System.Drawing.Color.Black
            End If

            If (fntFont.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK) Then
                clrFontColor = fntFont.Color
                Return fntFont.Font
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Builds "name, size, colour" plus each style that is on, e.g. a bold black Arial of size 9.75
    ''' gives "Arial, 9.75, Black, Bold". A Nothing font gives an empty string, which
    ''' SetRoomCardFields reads as no font chosen.
    ''' </summary>
    Private Function GetFontDescription(ByVal fnt As System.Drawing.Font, ByVal clr As System.Drawing.Color) As String
        Try
            Dim strFontDescription As String = String.Empty
            If (fnt IsNot Nothing) Then
                strFontDescription = fnt.Name & ", " & fnt.Size & ", " & clr.Name
                If fnt.Bold Then strFontDescription += ", Bold"
                If fnt.Italic Then strFontDescription += ", Italic"
                If fnt.Underline Then strFontDescription += ", Underline"
                If fnt.Strikeout Then strFontDescription += ", Strikeout"
            End If
            Return strFontDescription
        Catch ex As Exception
            ErrorHandler(ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Full list with nothing excluded, since NotSelected is never filtered out anyway.
    ''' </summary>
    Private Function RoomCardFields() As DataView
        Return RoomCardFields(RoomCardField.NotSelected, RoomCardField.NotSelected)
    End Function

    ''' <summary>
    ''' Always holds the NotSelected row; each of the other four values is added unless either
    ''' argument names it. E.g. excluding RoomTypeName and CustomField leaves NotSelected,
    ''' AttributeGroup1 and CensusDefinedAttributes. Passing NotSelected excludes nothing, so all
    ''' three combos may stay NotSelected at once.
    ''' </summary>
    Private Function RoomCardFields(ByVal intExcludeField1 As RoomCardField, ByVal intExcludeField2 As RoomCardField) As DataView
        Dim objTable As DataTable = New DataTable("Data")
        Dim objDV As DataView = New DataView
        Dim objRow As DataRow
        ' The combos bind to these two columns, Description for text and ID for the value, so the
        ' order and types matter to the indexed row writes below.
        objTable.Columns.Add("Description", System.Type.GetType("System.String"))
        objTable.Columns.Add("ID", System.Type.GetType("System.Int32"))

        objRow = objTable.NewRow()
        objRow(0) = GetRoomCardField(RoomCardField.NotSelected)
        objRow(1) = RoomCardField.NotSelected
        objTable.Rows.Add(objRow)

        If (intExcludeField1 <> RoomCardField.CustomField AndAlso intExcludeField2 <> RoomCardField.CustomField) Then
            objRow = objTable.NewRow()
            objRow(0) = GetRoomCardField(RoomCardField.CustomField)
            objRow(1) = RoomCardField.CustomField
            objTable.Rows.Add(objRow)
        End If

        If (intExcludeField1 <> RoomCardField.RoomTypeName AndAlso intExcludeField2 <> RoomCardField.RoomTypeName) Then
            objRow = objTable.NewRow()
            objRow(0) = GetRoomCardField(RoomCardField.RoomTypeName)
            objRow(1) = RoomCardField.RoomTypeName
            objTable.Rows.Add(objRow)
        End If

        If (intExcludeField1 <> RoomCardField.AttributeGroup1 AndAlso intExcludeField2 <> RoomCardField.AttributeGroup1) Then
            objRow = objTable.NewRow()
            objRow(0) = GetRoomCardField(RoomCardField.AttributeGroup1)
            objRow(1) = RoomCardField.AttributeGroup1
            objTable.Rows.Add(objRow)
        End If

        If (intExcludeField1 <> RoomCardField.CensusDefinedAttributes AndAlso intExcludeField2 <> RoomCardField.CensusDefinedAttributes) Then
            objRow = objTable.NewRow()
            objRow(0) = GetRoomCardField(RoomCardField.CensusDefinedAttributes)
            objRow(1) = RoomCardField.CensusDefinedAttributes
            objTable.Rows.Add(objRow)
        End If

        objDV.Table = objTable
        ' The view is read-only and sorted by the text GetRoomCardField returns, so list order
        ' follows those descriptions, not the enum order.
        objDV.AllowNew = False
        objDV.AllowDelete = False
        objDV.Sort = "Description"

        Return objDV
    End Function

    ''' <summary>
    ''' Any combo with no valid selection is first forced to NotSelected so the CInt casts below
    ''' have a value. All three selections are read before any list is rebuilt, so every rebuild
    ''' uses the choices as they stood. Each list then excludes the other two choices, and the
    ''' combo's own value is put back after its DataSource is replaced, since rebinding does not
    ''' keep the old selection.
    ''' </summary>
    Private Sub SetRoomCardFields()
        Try
            If (cboField1.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                cboField1.SelectedValue = RoomCardField.NotSelected
            End If
            If (cboField2.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                cboField2.SelectedValue = RoomCardField.NotSelected
            End If
            If (cboField3.CheckValueSelected() = Common.Constants.EMSIDNothing) Then
                cboField3.SelectedValue = RoomCardField.NotSelected
            End If

            Dim intField1 As RoomCardField = CType(CInt(cboField1.SelectedValue), RoomCardField)
            Dim intField2 As RoomCardField = CType(CInt(cboField2.SelectedValue), RoomCardField)
            Dim intField3 As RoomCardField = CType(CInt(cboField3.SelectedValue), RoomCardField)

            ' A combo's own value is never excluded from its own list, so this reselection always
            ' finds its item.
            cboField1.DataSource = RoomCardFields(intField2, intField3)
            cboField1.SelectedValue = intField1

            cboField2.DataSource = RoomCardFields(intField1, intField3)
            cboField2.SelectedValue = intField2

            cboField3.DataSource = RoomCardFields(intField1, intField2)
            cboField3.SelectedValue = intField3

            'If field is set to NotSet then set textbox data to nothing and disable controls
            '  Textbox actually contains font names and trying to print a font that's not set
            '  causes a system crash.

            If (cboField1.SelectedValue = RoomCardField.NotSelected) Then
                ' Clearing the text box as well as the font matters: an empty text box is what the
                ' else branch uses to tell that a newly chosen field still needs a default font.
                FontField1 = Nothing
                FontField1Color = System.Drawing.Color.Black
                txtFontField1.Text = String.Empty
                lblFontField1.Enabled = False
                btnSearchFontField1.Enabled = False
            Else
                lblFontField1.Enabled = True
                btnSearchFontField1.Enabled = True
                ' Only a field without a font yet gets the form font in black, so moving between
                ' two real fields keeps the font already chosen.
                If (txtFontField1.Text = String.Empty) Then
                    FontField1 = Me.Font
                    FontField1Color = System.Drawing.Color.Black
                    txtFontField1.Text = GetFontDescription(FontField1, FontField1Color)
                End If
            End If

            ' Same handling for the second field's font, label and search button.
            If (cboField2.SelectedValue = RoomCardField.NotSelected) Then
                FontField2 = Nothing
                FontField2Color = System.Drawing.Color.Black
                txtFontField2.Text = String.Empty
                lblFontField2.Enabled = False
                btnSearchFontField2.Enabled = False
            Else
                lblFontField2.Enabled = True
                btnSearchFontField2.Enabled = True
                ' Default the second field's font only when none has been chosen.
                If (txtFontField2.Text = String.Empty) Then
                    FontField2 = Me.Font
                    FontField2Color = System.Drawing.Color.Black
                    txtFontField2.Text = GetFontDescription(FontField2, FontField2Color)
                End If
            End If

            ' Same handling for the third field's font, label and search button.
            If (cboField3.SelectedValue = RoomCardField.NotSelected) Then
                FontField3 = Nothing
                FontField3Color = System.Drawing.Color.Black
                txtFontField3.Text = String.Empty
                lblFontField3.Enabled = False
                btnSearchFontField3.Enabled = False
            Else
                lblFontField3.Enabled = True
                btnSearchFontField3.Enabled = True
                ' Default the third field's font only when none has been chosen.
                If (txtFontField3.Text = String.Empty) Then
                    FontField3 = Me.Font
                    FontField3Color = System.Drawing.Color.Black
                    txtFontField3.Text = GetFontDescription(FontField3, FontField3Color)
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The field choices are read through CheckValueSelected and not SelectedValue, and the fonts
    ''' saved are the private fields, which SetRoomCardFields and the checkbox handlers have already
    ''' cleared for hidden items.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        CType(MyBase.TELLERAObject, RoomCardFormat).Description = txtDescription.Text
        CType(MyBase.TELLERAObject, RoomCardFormat).Landscape = chkPrintLanscape.Checked
        ' The numeric box value is narrowed back to the Single the object stores.
        CType(MyBase.TELLERAObject, RoomCardFormat).HeaderTopMargin = CType(txtHeaderTopMargin.Value, Single)
        CType(MyBase.TELLERAObject, RoomCardFormat).FontRoom = FontRoom
        CType(MyBase.TELLERAObject, RoomCardFormat).FontRoomColor = FontRoomColor
        CType(MyBase.TELLERAObject, RoomCardFormat).FontDate = FontDate
        CType(MyBase.TELLERAObject, RoomCardFormat).FontDateColor = FontDateColor
        CType(MyBase.TELLERAObject, RoomCardFormat).ShowRoom = chkShowRoom.Checked
        CType(MyBase.TELLERAObject, RoomCardFormat).ShowDate = chkShowDate.Checked
        CType(MyBase.TELLERAObject, RoomCardFormat).BodyTopMargin = CType(txtBodyTopMargin.Value, Single)
        CType(MyBase.TELLERAObject, RoomCardFormat).Field1 = CType(CInt(cboField1.CheckValueSelected()), RoomCardField)
        CType(MyBase.TELLERAObject, RoomCardFormat).Field2 = CType(CInt(cboField2.CheckValueSelected()), RoomCardField)
        CType(MyBase.TELLERAObject, RoomCardFormat).Field3 = CType(CInt(cboField3.CheckValueSelected()), RoomCardField)
        CType(MyBase.TELLERAObject, RoomCardFormat).FontField1 = FontField1
        CType(MyBase.TELLERAObject, RoomCardFormat).FontField1Color = FontField1Color
        CType(MyBase.TELLERAObject, RoomCardFormat).FontField2 = FontField2
        CType(MyBase.TELLERAObject, RoomCardFormat).FontField2Color = FontField2Color
        CType(MyBase.TELLERAObject, RoomCardFormat).FontField3 = FontField3
        CType(MyBase.TELLERAObject, RoomCardFormat).FontField3Color = FontField3Color
    End Sub

    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()

        ' Label and title take the room term from the shared settings, so the form follows the
        ' configured room naming.
        chkShowRoom.Text = "Show " & Variables.TELLERASettings.RoomTitleSingular & ":"
        Me.Text = Variables.TELLERASettings.RoomTitleSingular & " Card Format"
    End Sub

    ''' <summary>
    ''' The first lists are built from the saved field choices, each excluding the other two, so
    ''' FillForm can select the saved values when the three differ.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        cboField1.DataSource = RoomCardFields(CType(MyBase.TELLERAObject, RoomCardFormat).Field2, CType(MyBase.TELLERAObject, RoomCardFormat).Field3)
        cboField2.DataSource = RoomCardFields(CType(MyBase.TELLERAObject, RoomCardFormat).Field1, CType(MyBase.TELLERAObject, RoomCardFormat).Field3)
        cboField3.DataSource = RoomCardFields(CType(MyBase.TELLERAObject, RoomCardFormat).Field1, CType(MyBase.TELLERAObject, RoomCardFormat).Field2)

    End Sub
#End Region

End Class
