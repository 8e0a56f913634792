' Write-only properties store the report's settings and bookings DataView in private fields, and
' only ReportName can be read back. The page footer sets its date label during Format and builds
' its page-count label during BeforePrint. Both handlers pass any exception to ErrorHandler rather
' than letting it escape.
Imports TELLERA.Common.Globals

Partial Public Class rptAcademicBook
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region " Report Properties "

    ''' <summary>
    ''' Returns whatever strReportName currently holds; this class exposes no setter for it.
    ''' </summary>
    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    Public WriteOnly Property Bookings() As DataView
        Set(ByVal Value As DataView)
            ' A DataView is a reference type, so the field points at the caller's view and sees
            ' later changes to it.
            dvwBookings = Value
        End Set
    End Property

    Public WriteOnly Property StartHour() As Integer
        Set(ByVal Value As Integer)
            intStartHour = Value
        End Set
    End Property

    Public WriteOnly Property Hours() As Integer
        Set(ByVal Value As Integer)
            intHours = Value
        End Set
    End Property

    Public WriteOnly Property StartDate() As Date
        Set(ByVal Value As Date)
            dteStartDate = Value
        End Set
    End Property

    Public WriteOnly Property RoomCode() As Boolean
        Set(ByVal Value As Boolean)
            blnRoomCode = Value
        End Set
    End Property

    Public WriteOnly Property DisplayText() As String
        Set(ByVal Value As String)
            strDisplayText = Value
        End Set
    End Property

    Public WriteOnly Property InstructorBook() As Boolean
        Set(ByVal Value As Boolean)
            blnInstructorBook = Value
        End Set
    End Property

    Public WriteOnly Property Published() As Boolean
        Set(ByVal Value As Boolean)
            blnPublished = Value
        End Set
    End Property

#End Region

#Region " Page Headers/Footers "
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try

            lblReportFooterDate.Text = GetReportFooterDate()

        Catch ex As Exception
            ' If GetReportFooterDate throws, the label keeps its previous text.
            ErrorHandler(ex)

        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' Joins two text boxes' current text, so page 3 of 7 reads "Page 3 of 7".
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
