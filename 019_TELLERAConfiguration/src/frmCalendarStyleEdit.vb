' Edits one CalendarStyle: its description, inactive flag, and a font with a colour. The chosen
' font and colour are kept in private fields and written back to the object only in
' GetFieldValues. FillForm seeds those fields from the object. The font button runs the font
' dialog through GetFont, test-builds the font, and then stores a clone. Reset returns to the
' description box's font in Black, and GetFontDescription renders the current choice as text in
' txtFont.
Imports System.Drawing.Text
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

Public Class frmCalendarStyleEdit
    Inherits EditForm

    Public Sub New(ByVal objCalendarStyle As CalendarStyle)
        MyBase.New(objCalendarStyle)

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#Region " Properites "
    Private CalendarStyleFont As Font
    Private FontColor As Color
    ''' <summary>
    ''' This holds the colour picked in the last accepted dialog. It is copied into FontColor only
    ''' after the font passes the check in btnSearchFont_Click.
    ''' </summary>
    Private clrFontColor As Color
#End Region

#Region " Methods "
    Private Sub btnSearchFont_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchFont.Click
        Try
            ' GetFont returns Nothing when the dialog is cancelled or fails, and in that case the
            ' current choice is left untouched.
            Dim fntTemp As Font = GetFont(Me.CalendarStyleFont, Me.FontColor)
            If fntTemp Is Nothing Then Exit Sub

            Dim fntNew As Font = Nothing
            Try
                ' A trial Font is built from the chosen name, size and style so that an unusable
                ' font is rejected here. The ArgumentException becomes a user message, the trial
                ' font is always disposed, and only a copy of fntTemp is kept.
                fntNew = New Font(fntTemp.Name, fntTemp.Size, TELLERA.Common.Globals.Functions.GetFontStyle(fntTemp.Bold, fntTemp.Italic, fntTemp.Underline, fntTemp.Strikeout))
            Catch exArg As ArgumentException
                Throw New Exception("Font is not supported.", Variables.TELLERAException)
            Catch ex As Exception
                Throw ex
            Finally
                If fntNew IsNot Nothing Then fntNew.Dispose()
            End Try

            ' The clone keeps the stored font independent of fntTemp, which is disposed a few
            ' lines below.
            Me.CalendarStyleFont = CType(fntTemp.Clone(), Font)
            ' The colour is committed only after the font has been accepted, so a rejected font
            ' also leaves the previous colour in place.
            Me.FontColor = Me.clrFontColor
            txtFont.Text = GetFontDescription(Me.CalendarStyleFont, Me.FontColor)

            fntTemp.Dispose()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnReset_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReset.Click
        Try
            ' Reset takes the description box's font itself, not a copy, and resets the colour to
            ' Black.
            Me.CalendarStyleFont = txtDescription.Font
            Me.FontColor = Color.Black
            txtFont.Text = GetFontDescription(Me.CalendarStyleFont, Me.FontColor)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            ' Standard styles (EditStandard) get a read-only description and a disabled inactive
            ' check box.
            txtDescription.ReadOnly = CType(TELLERAObject, CalendarStyle).EditStandard
            txtDescription.Text = CType(TELLERAObject, CalendarStyle).Description
            chkInactive.Enabled = Not CType(TELLERAObject, CalendarStyle).EditStandard

            ' A style with no stored font is given txtFont's font and Black directly on the
            ' object, so both the fields and the object start from the same values.
            If CType(TELLERAObject, CalendarStyle).CalendarStyleFont Is Nothing Then
                CType(TELLERAObject, CalendarStyle).CalendarStyleFont = txtFont.Font
                CType(TELLERAObject, CalendarStyle).FontColor = Color.FromName("Black")
            End If

            Me.CalendarStyleFont = CType(TELLERAObject, CalendarStyle).CalendarStyleFont
            Me.FontColor = CType(TELLERAObject, CalendarStyle).FontColor
            txtFont.Text = GetFontDescription(Me.CalendarStyleFont, Me.FontColor)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub FormActivated()
        ' As a Static local, the flag keeps its value across calls, so the block below runs only
        ' on the first activation of each form instance.
        Static blnActivated As Boolean
        Try
            If Not blnActivated Then
                blnActivated = True

                ' A new style (ID 0) or one flagged ResetFont is marked changed at once, so it can
                ' be saved even when the user edits nothing.
                If CType(TELLERAObject, CalendarStyle).ID = 0 OrElse CType(TELLERAObject, CalendarStyle).ResetFont Then
                    DataChanged = True
                End If

                tabItem.TabStop = True
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function GetFont(ByVal fnt As Font, ByVal clr As Color) As Font
        ' Set the font and font color that can be selected from the dialog.
        Try
            ' Every opening of the dialog is seeded with the given font and colour. Only when no
            ' font is given does it start from the form's font in Black.
            If fnt IsNot Nothing Then
                ' Select font and color
                fntFont.Font = fnt
                fntFont.Color = clr
            Else
                fntFont.Font = Me.Font
                fntFont.Color = Color.Black
            End If

            ' Display the dialog.
            If fntFont.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The colour is kept in a field because the function can return only the Font.
                clrFontColor = fntFont.Color
                Return fntFont.Font
            Else
                Return Nothing
            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Private Function GetFontDescription(ByVal fnt As Font, ByVal clr As Color) As String
        Try
            Dim strFont As String = String.Empty

            If fnt IsNot Nothing Then
                ' For example, Arial 9.75 in Black, bold and italic, gives "Arial, 9.75, Black,
                ' Bold, Italic". A null font gives an empty string.
                strFont = fnt.Name + ", " + CStr(fnt.Size) + ", " + clr.Name
                If fnt.Bold Then strFont = strFont + ", Bold"
                If fnt.Italic Then strFont = strFont + ", Italic"
                If fnt.Underline Then strFont = strFont + ", Underline"
                If fnt.Strikeout Then strFont = strFont + ", Strikeout"
            End If

            Return strFont

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The pending font and colour fields go to the object here, so cancelled dialogs and
    ''' uncommitted choices never reach it.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(TELLERAObject, CalendarStyle).Description = txtDescription.Text
        CType(TELLERAObject, CalendarStyle).CalendarStyleFont = Me.CalendarStyleFont
        CType(TELLERAObject, CalendarStyle).FontColor = Me.FontColor
    End Sub

#End Region
End Class
