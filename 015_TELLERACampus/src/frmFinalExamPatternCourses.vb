' Shows the courses that match one final exam pattern and lets the user open a matching
' reservation. The caller sets the session, the seven day flags, the time range and the pattern
' text before the form loads, because FillForm reads them only once, on Load. FillForm passes them
' as parameters to a stored procedure and binds the returned view to the grid. The Open button or
' a double-click on the grid passes the selected row's reservation ID to the MDI parent's
' navigator.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmFinalExamPatternCourses

#Region " Properties "

    Private _SessionID As Integer

    Public Property SessionID() As Integer
        Get
            Return _SessionID
        End Get
        Set(ByVal Value As Integer)
            _SessionID = Value
        End Set
    End Property

    Private _StartTime As DateTime

    Public Property StartTime() As DateTime
        Get
            Return _StartTime
        End Get
        Set(ByVal Value As DateTime)
            _StartTime = Value
        End Set
    End Property

    Private _EndTime As DateTime

    Public Property EndTime() As DateTime
        Get
            Return _EndTime
        End Get
        Set(ByVal Value As DateTime)
            _EndTime = Value
        End Set
    End Property

    Private _Pattern As String

    Public Property Pattern() As String
        Get
            Return _Pattern
        End Get
        Set(ByVal Value As String)
            _Pattern = Value
        End Set
    End Property

    Private _Sunday As Boolean

    Public Property Sunday() As Boolean
        Get
            Return _Sunday
        End Get
        Set(ByVal Value As Boolean)
            _Sunday = Value
        End Set
    End Property

    Private _Monday As Boolean

    Public Property Monday() As Boolean
        Get
            Return _Monday
        End Get
        Set(ByVal Value As Boolean)
            _Monday = Value
        End Set
    End Property

    Private _Tuesday As Boolean

    Public Property Tuesday() As Boolean
        Get
            Return _Tuesday
        End Get
        Set(ByVal Value As Boolean)
            _Tuesday = Value
        End Set
    End Property

    Private _Wednesday As Boolean

    Public Property Wednesday() As Boolean
        Get
            Return _Wednesday
        End Get
        Set(ByVal Value As Boolean)
            _Wednesday = Value
        End Set
    End Property

    Private _Thursday As Boolean

    Public Property Thursday() As Boolean
        Get
            Return _Thursday
        End Get
        Set(ByVal Value As Boolean)
            _Thursday = Value
        End Set
    End Property

    Private _Friday As Boolean

    Public Property Friday() As Boolean
        Get
            Return _Friday
        End Get
        Set(ByVal Value As Boolean)
            _Friday = Value
        End Set
    End Property

    Private _Saturday As Boolean

    Public Property Saturday() As Boolean
        Get
            Return _Saturday
        End Get
        Set(ByVal Value As Boolean)
            _Saturday = Value
        End Set
    End Property

#End Region

#Region " Form "

    Private Sub frmFinalExamPatternCourses_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region " Close "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

#End Region

#Region " Open "

    ''' <summary>
    ''' One handler serves both the Open button and a double-click on the grid, so both paths open
    ''' the item the same way.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click, dgvCourses.DoubleClick
        OpenItem()
    End Sub

#End Region

#Region " Fill "

    Private Sub FillForm()
        Try
            dgvCourses.TimeFormat = TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            ' Appends the pattern and the time range to the existing caption, with both times
            ' formatted using the current user's time format.
            Text = Text & " (" & Pattern & " " & Format(StartTime, Common.Globals.Variables.TELLERAUser.FormatTime) & " - " & Format(EndTime, Common.Globals.Variables.TELLERAUser.FormatTime) & ")"
            Dim lData As New DataAccessComponent
            Try
            Dim lParameterCollection As SqlClient.SqlParameterCollection = lData.ParameterCollection
            ' Parameter names and types must match what the stored procedure declares, and each
            ' day flag is sent as a bit.
            lParameterCollection.Add("@SessionID", SqlDbType.Int).Value = SessionID
            lParameterCollection.Add("@Sunday", SqlDbType.Bit).Value = Sunday
            lParameterCollection.Add("@Monday", SqlDbType.Bit).Value = Monday
            lParameterCollection.Add("@Tuesday", SqlDbType.Bit).Value = Tuesday
            lParameterCollection.Add("@Wednesday", SqlDbType.Bit).Value = Wednesday
            lParameterCollection.Add("@Thursday", SqlDbType.Bit).Value = Thursday
            lParameterCollection.Add("@Friday", SqlDbType.Bit).Value = Friday
            lParameterCollection.Add("@Saturday", SqlDbType.Bit).Value = Saturday
            lParameterCollection.Add("@StartTime", SqlDbType.DateTime).Value = StartTime
            lParameterCollection.Add("@EndTime", SqlDbType.DateTime).Value = EndTime
            ' Returns a DataView of the procedure's result, which is bound straight to the grid
            ' with no local copy.
            Dim lDataView As DataView = lData.Retrieve("tellera_CAM_FinalExamPatternCourses", "Course", lParameterCollection)
            dgvCourses.DataSource = lDataView
            ' Column index 8 depends on the order of the procedure's result columns. If fewer than
            ' nine columns come back, this line throws and the outer Catch reports the error.
            dgvCourses.Columns(8).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            ' Auto-sizes the column only when the user has no saved column layout, so saved widths
            ' are not overwritten.
            If Not dgvCourses.ColumnsSaved Then
                dgvCourses.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            lParameterCollection = Nothing
            Finally
                ' Disposes the data component even if retrieval or binding fails, and the
                ' exception still reaches the outer Catch.
                lData.Dispose()
            End Try
        Catch ex As Exception
            ' Errors are passed to ErrorHandler, so they do not escape the Load event.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Open Item "

    Private Sub OpenItem()

        Try

            ' With no row selected, an exception is thrown so that the message goes through the
            ' same ErrorHandler path as other failures.
            If dgvCourses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            ' Needs a "Reservation ID" column in the result and an MDI parent that is a BaseForm.
            ' A missing column, a null ID or any other parent type throws, and the Catch below
            ' reports it.
            DirectCast(MdiParent, TELLERA.Common.BaseObjects.BaseForm).NewNavigator(CInt(dgvCourses.RowSelected.Cells("Reservation ID").Value))

        Catch ex As Exception

            ' Error

            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class
