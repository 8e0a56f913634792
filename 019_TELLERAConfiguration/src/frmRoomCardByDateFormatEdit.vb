' Edits a RoomCardByDateFormat: five checkboxes choose which card fields show, and five
' font-and-colour pairs style the room, date, group, event name and event times. FillForm copies
' the object's values into the checkboxes and into private working fields, and GetFontDescription
' turns each pair into the text shown beside it. Each browse button runs GetFont, which opens the
' shared font dialog and leaves the picked colour in clrFontColor; the handler stores font and
' colour together only when a font comes back. ResetAll restores fixed defaults, and
' GetFieldValues writes checkboxes and fields back onto the object.
Option Strict On

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.SqlDtos.Configuration
Imports TELLERA.Common.Controls


Public Class frmRoomCardByDateFormatEdit
    Inherits Common.BaseObjects.EditForm

#Region "Private Properties"
    ''' <summary>
    ''' Working copies of the object's fonts; the edited object only receives them in
    ''' GetFieldValues, so browsing or resetting changes nothing until then.
    ''' </summary>
    Private FontRoom As Font
    Private FontDate As Font
    Private FontGroup As Font
    Private FontEventName As Font
    Private FontEventTimes As Font
    ''' <summary>
    ''' Each colour belongs with the font of the same name; the two are always set as a pair.
    ''' </summary>
    Private FontRoomColor As Color
    Private FontDateColor As Color
    Private FontGroupColor As Color
    Private FontEventNameColor As Color
    Private FontEventTimesColor As Color
    ''' <summary>
    ''' Scratch colour set by GetFont only when the dialog returns OK, because the function can
    ''' return just the font; callers must read it straight after GetFont returns a font, before any
    ''' other GetFont call overwrites it.
    ''' </summary>
    Private clrFontColor As Color
#End Region


#Region "Constructors"
    ''' <summary>
    ''' The format object to edit goes to the base EditForm before the designer controls are built.
    ''' </summary>
    Public Sub New(ByVal objRoomCardFormat As RoomCardByDateFormat)
        MyBase.New(objRoomCardFormat)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
#End Region

#Region "Event Handlers"
    ''' <summary>
    ''' Opens the dialog seeded with the current room font and colour, then stores the result and
    ''' refreshes its description.
    ''' </summary>
    Private Sub btnSearchFontRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontRoom.Click
        Try
            Dim fntRoom As Font = GetFont(FontRoom, FontRoomColor)

            ' Nothing means the dialog was cancelled or failed, so the previous font, colour and
            ' text stay as they were.
            If Not fntRoom Is Nothing Then
                FontRoom = fntRoom
                ' The colour comes from clrFontColor, which GetFont set just before returning this
                ' font.
                FontRoomColor = Me.clrFontColor
                txtFontRoom.Text = Me.GetFontDescription(FontRoom, FontRoomColor)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as the room font, for the date font.
    ''' </summary>
    Private Sub btnSearchFontDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontDate.Click
        Try
            Dim fntDate As Font
            fntDate = GetFont(FontDate, FontDateColor)

            If Not fntDate Is Nothing Then
                FontDate = fntDate
                FontDateColor = Me.clrFontColor
                txtFontDate.Text = Me.GetFontDescription(FontDate, FontDateColor)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, for the group font.
    ''' </summary>
    Private Sub btnSearchFontGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontGroup.Click
        Try
            Dim fntGroup As Font
            fntGroup = GetFont(FontGroup, FontGroupColor)

            If Not fntGroup Is Nothing Then
                FontGroup = fntGroup
                FontGroupColor = Me.clrFontColor
                txtFontGroup.Text = Me.GetFontDescription(FontGroup, FontGroupColor)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, for the event name font.
    ''' </summary>
    Private Sub btnSearchFontEventName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontEventName.Click
        Try
            Dim fntEventname As Font
            fntEventname = GetFont(FontEventName, FontEventNameColor)

            If Not fntEventname Is Nothing Then
                FontEventName = fntEventname
                FontEventNameColor = Me.clrFontColor
                txtFontEventName.Text = Me.GetFontDescription(FontEventName, FontEventNameColor)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same pattern, for the event times font.
    ''' </summary>
    Private Sub btnSearchFontEventTimes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchFontEventTimes.Click
        Try
            Dim fntEventTimes As Font
            fntEventTimes = GetFont(FontEventTimes, FontEventTimesColor)

            If Not fntEventTimes Is Nothing Then
                FontEventTimes = fntEventTimes
                FontEventTimesColor = Me.clrFontColor
                txtFontEventTimes.Text = Me.GetFontDescription(FontEventTimes, FontEventTimesColor)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Restores defaults on the form only; the object keeps its values until GetFieldValues runs.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        ' Call Reset method
        Call ResetAll()

    End Sub

#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Runs the base fill first, then loads this type's values; if TELLERAObject is not a
    ''' RoomCardByDateFormat the first CType throws, ErrorHandler reports it, and the remaining
    ''' fields keep their earlier values.
    ''' </summary>
    Protected Overloads Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            chkShowRoom.Checked = CType(Me.TELLERAObject, RoomCardByDateFormat).ShowRoom
            chkShowDate.Checked = CType(Me.TELLERAObject, RoomCardByDateFormat).ShowDate
            chkShowGroup.Checked = CType(Me.TELLERAObject, RoomCardByDateFormat).ShowGroup
            chkShowEventName.Checked = CType(Me.TELLERAObject, RoomCardByDateFormat).ShowEventName
            chkShowEventTimes.Checked = CType(Me.TELLERAObject, RoomCardByDateFormat).ShowTimes

            ' A stored font may be Nothing; its description then shows empty, and GetFont falls
            ' back to the form's font.
            FontRoom = CType(Me.TELLERAObject, RoomCardByDateFormat).FontRoom
            FontRoomColor = CType(Me.TELLERAObject, RoomCardByDateFormat).FontRoomColor
            FontDate = CType(Me.TELLERAObject, RoomCardByDateFormat).FontDate
            FontDateColor = CType(Me.TELLERAObject, RoomCardByDateFormat).FontDateColor
            FontGroup = CType(Me.TELLERAObject, RoomCardByDateFormat).FontGroup
            FontGroupColor = CType(Me.TELLERAObject, RoomCardByDateFormat).FontGroupColor
            FontEventName = CType(Me.TELLERAObject, RoomCardByDateFormat).FontEventName
            FontEventNameColor = CType(Me.TELLERAObject, RoomCardByDateFormat).FontEventNameColor
            FontEventTimes = CType(Me.TELLERAObject, RoomCardByDateFormat).FontTimes
            FontEventTimesColor = CType(Me.TELLERAObject, RoomCardByDateFormat).FontTimesColor

            txtFontRoom.Text = Me.GetFontDescription(FontRoom, FontRoomColor)
            txtFontDate.Text = Me.GetFontDescription(FontDate, FontDateColor)
            txtFontGroup.Text = Me.GetFontDescription(FontGroup, FontGroupColor)
            txtFontEventName.Text = Me.GetFontDescription(FontEventName, FontEventNameColor)
            txtFontEventTimes.Text = Me.GetFontDescription(FontEventTimes, FontEventTimesColor)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Seeds the shared dialog, shows it, and returns the chosen font or Nothing; the chosen colour
    ''' is returned through clrFontColor.
    ''' </summary>
    Private Function GetFont(ByVal fnt As Font, ByVal clr As Color) As Font
        Try
            If Not fnt Is Nothing Then
                fntFont.Font = fnt
                fntFont.Color = clr
            Else
                ' With no font yet, the dialog starts from the form's own font in black, ignoring
                ' clr.
                fntFont.Font = Me.Font
                fntFont.Color = Color.Black
            End If
            ' Shown modally with this form as owner, so the handler waits for the user's choice.
            If Me.fntFont.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Me.clrFontColor = Me.fntFont.Color
                Return Me.fntFont.Font
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            ' An error is reported and treated like a cancel, so callers keep their old values.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Builds "name, size, colour" plus one suffix per style, e.g. Arial 26 Bold in Black gives
    ''' "Arial, 26, Black, Bold"; a colour that is not a named colour shows as its hex ARGB value.
    ''' </summary>
    Private Function GetFontDescription(ByVal fnt As Font, ByVal clr As Color) As String
        Try
            Dim strDescription As String = String.Empty
            ' A Nothing font yields an empty string whatever the colour.
            If Not fnt Is Nothing Then
                strDescription = fnt.Name & ", " & fnt.Size & ", " & clr.Name
                If fnt.Bold Then strDescription &= ", Bold"
                If fnt.Italic Then strDescription &= ", Italic"
                If fnt.Underline Then strDescription &= ", Underline"
                If fnt.Strikeout Then strDescription &= ", Strikeout"
            End If
            Return strDescription
        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' Sets every show checkbox on and every font to Arial in black: room 26 bold, date 16 bold,
    ''' and group, event name and times 14 regular.
    ''' </summary>
    Private Sub ResetAll()
        Try
            ' Set showing of fields
            chkShowRoom.Checked = True
            chkShowDate.Checked = True
            chkShowGroup.Checked = True
            chkShowEventName.Checked = True
            chkShowEventTimes.Checked = True

            ' Set fonts
            FontRoom = New Font("Arial", 26, FontStyle.Bold)
            FontRoomColor = Color.Black
            FontDate = New Font("Arial", 16, FontStyle.Bold)
            FontDateColor = Color.Black
            FontGroup = New Font("Arial", 14, FontStyle.Regular)
            FontGroupColor = Color.Black
            FontEventName = New Font("Arial", 14, FontStyle.Regular)
            FontEventNameColor = Color.Black
            FontEventTimes = New Font("Arial", 14, FontStyle.Regular)
            FontEventTimesColor = Color.Black

            ' Populate Text fields
            txtFontRoom.Text = Me.GetFontDescription(FontRoom, FontRoomColor)
            txtFontDate.Text = Me.GetFontDescription(FontDate, FontDateColor)
            txtFontGroup.Text = Me.GetFontDescription(FontGroup, FontGroupColor)
            txtFontEventName.Text = Me.GetFontDescription(FontEventName, FontEventNameColor)
            txtFontEventTimes.Text = Me.GetFontDescription(FontEventTimes, FontEventTimesColor)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the form back onto the object with no local error handling, so a failed cast here
    ''' reaches the caller; the object receives the same Font instances held in the fields.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(Me.TELLERAObject, RoomCardByDateFormat).ShowRoom = chkShowRoom.Checked
        CType(Me.TELLERAObject, RoomCardByDateFormat).ShowDate = chkShowDate.Checked
        CType(Me.TELLERAObject, RoomCardByDateFormat).ShowGroup = chkShowGroup.Checked
        CType(Me.TELLERAObject, RoomCardByDateFormat).ShowEventName = chkShowEventName.Checked
        CType(Me.TELLERAObject, RoomCardByDateFormat).ShowTimes = chkShowEventTimes.Checked

        CType(Me.TELLERAObject, RoomCardByDateFormat).FontRoom = FontRoom
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontRoomColor = FontRoomColor
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontDate = FontDate
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontDateColor = FontDateColor
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontGroup = FontGroup
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontGroupColor = FontGroupColor
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontEventName = FontEventName
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontEventNameColor = FontEventNameColor
        ' The event times field maps to the object's FontTimes and FontTimesColor properties.
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontTimes = FontEventTimes
        CType(Me.TELLERAObject, RoomCardByDateFormat).FontTimesColor = FontEventTimesColor
    End Sub
    ''' <summary>
    ''' Only the room and group captions are rebuilt, from the configured singular titles; a
    ''' RoomTitleSingular of "Hall" gives "Show Hall:".
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        chkShowRoom.Text = "Show " & Variables.TELLERASettings.RoomTitleSingular & ":"
        chkShowGroup.Text = "Show " & Variables.TELLERASettings.GroupTitleSingular & ":"

    End Sub
#End Region


End Class
