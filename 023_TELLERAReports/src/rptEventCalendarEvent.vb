' Renders the events for one calendar day as a subreport over a DataView supplied as its data
' source. The caller sets the write-only properties before the report runs, because ReportStart
' reads them once to build a row filter on a date column and, optionally, a room. FetchData then
' styles one text box for each row from that row's status and formatting columns and fills it with
' the row's display text. Exceptions in either handler go to ErrorHandler instead of propagating.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Functions

Public Class rptEventCalendarEvent
    ''' <summary>
    ''' When set, the day's entries draw small and grey, and they are hidden unless
    ''' blnShowAdjacentDays is also set.
    ''' </summary>
    Private blnColumnGreyOut As Boolean
    Private blnShowAdjacentDays As Boolean
    Private blnUseEventDate As Boolean

    Private dteStartDate As System.DateTime
    ''' <summary>
    ''' Zero means the row filter adds no room condition.
    ''' </summary>
    Private intRoomID As Integer

    Public WriteOnly Property ShowAdjacentDays() As Boolean
        Set(ByVal Value As Boolean)
            blnShowAdjacentDays = Value
        End Set
    End Property

    Public WriteOnly Property ColumnGreyOut() As Boolean
        Set(ByVal Value As Boolean)
            blnColumnGreyOut = Value
        End Set
    End Property

    Public WriteOnly Property StartDate() As System.DateTime
        Set(ByVal Value As System.DateTime)
            dteStartDate = Value
        End Set
    End Property

    Public WriteOnly Property RoomID() As Integer
        Set(ByVal Value As Integer)
            intRoomID = Value
        End Set
    End Property

    Public WriteOnly Property UseEventDate() As Boolean
        Set(ByVal Value As Boolean)
            blnUseEventDate = Value
        End Set
    End Property

    Private Sub rptEventCalendarEvent_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Try
            ' The date is compared as text produced by CStr, so it follows the current culture's
            ' date format. With intRoomID 5, a row passes if its date matches and it is in room 5
            ' or is a holiday, so holidays show for every room.
            If Me.intRoomID = 0 Then
                ' UseEventDate makes the filter match the EventDate column instead of Date.
                If Me.blnUseEventDate Then
                    DirectCast(MyBase.DataSource, DataView).RowFilter = "EventDate = '" & CStr(dteStartDate) & "'"
                Else
                    DirectCast(MyBase.DataSource, DataView).RowFilter = "Date = '" & CStr(dteStartDate) & "'"
                End If
            Else
                If Me.blnUseEventDate Then
                    DirectCast(MyBase.DataSource, DataView).RowFilter = "EventDate = '" & CStr(dteStartDate) & "' AND (RoomID = " & intRoomID & " OR Holiday <> 0)"
                Else
                    DirectCast(MyBase.DataSource, DataView).RowFilter = "Date = '" & CStr(dteStartDate) & "' AND (RoomID = " & intRoomID & " OR Holiday <> 0)"
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptEventCalendarEvent_FetchData(ByVal sender As Object, ByVal eArgs As DataDynamics.ActiveReports.ActiveReport.FetchEventArgs) Handles MyBase.FetchData
        Try
            With Me.txtDayEvents
                ' Grows the text box by one unit for each fetched row.
                .Height += 1
                If Not (Me.txtDayEvents.Text Is Nothing) Then
                    If Me.blnColumnGreyOut Then
                        ' Deleted entries are struck out, whatever their own formatting columns
                        ' say.
                        If Me.Fields("StatusTypeID").Value = Constants.StatusType.Deleted Then
                            .Font = New Font("Arial", 6, FontStyle.Strikeout)
                        Else
                            .Font = New Font("Arial", 6, FontStyle.Regular)
                        End If
                        .ForeColor = SystemColors.GrayText
                        .Visible = Me.blnShowAdjacentDays
                    Else
                        If Me.Fields("StatusTypeID").Value = Constants.StatusType.Deleted Then
                            .Font = New Font("Arial", 8, FontStyle.Strikeout)
                            .ForeColor = SystemColors.ControlText
                        Else
                            ' Non-deleted entries in a normal column take their font name, size,
                            ' style flags and named colour straight from the row.
                            .Font = New Font(Me.Fields("FontName").Value.ToString, CSng(Me.Fields("FontSize").Value), GetFontStyle(CBool(Me.Fields("Bold").Value), CBool(Me.Fields("Italic").Value), CBool(Me.Fields("Underline").Value), CBool(Me.Fields("Strikeout").Value)))
                            .ForeColor = System.Drawing.Color.FromName(CStr(Me.Fields("ForeColor").Value))
                        End If
                    End If
                End If
                .Text = CStr(Me.Fields("DisplayText").Value)
            End With
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
