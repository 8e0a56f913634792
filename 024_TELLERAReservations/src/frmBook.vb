' Hosts a reservation book control, starting it at today's date offset on load and keeping the
' window title in step with the book's building, date and booking count each time the book raises
' Updated. Other code can set RefreshBook, and the form then reloads the book the next time it is
' activated. The second constructor hands the book a booking node before the form loads.
Imports TELLERA.Common.Globals

Public Class frmBook

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " TELLERA Generated Code "

#End Region
#Region " Class Variables "
    ''' <summary>
    ''' Set through RefreshBook and cleared in frmBook_Activated, so one request causes one reload.
    ''' </summary>
    Private blnRefreshBook As Boolean
#End Region
#Region " Class Property Procedures "
    Public WriteOnly Property RefreshBook() As Boolean
        Set(ByVal Value As Boolean)
            blnRefreshBook = Value
        End Set
    End Property
#End Region
#Region " Form Events "
    Private Sub frmBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        bkBook.InitializeBook(TELLERA.Common.Functions.GetTodayOffSet)
    End Sub
    ''' <summary>
    ''' Title suffix depends on the count: 0 gives "(Empty)", 1 gives "(1 Booking)", 3 gives "(3
    ''' Bookings)".
    ''' </summary>
    Private Sub bkBook_Updated() Handles bkBook.Updated
        Try
            Dim strNewText As String
            strNewText = "Reservation Book"
            strNewText = strNewText & " - " & bkBook.Building & " " & Format(bkBook.DisplayDate, Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay)
            If bkBook.NumberOfBookings = 0 Then
                strNewText = strNewText & " (Empty)"
                Me.Text = strNewText
            ElseIf bkBook.NumberOfBookings = 1 Then
                strNewText = strNewText & " (1 Booking)"
                Me.Text = strNewText
            Else
                strNewText = strNewText & " (" & bkBook.NumberOfBookings & " Bookings)"
                Me.Text = strNewText
            End If

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub

    Private Sub frmBook_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If blnRefreshBook Then
                ' Cleared before the reload, so if RefreshBook throws, later activations do not
                ' retry it.
                blnRefreshBook = False
                bkBook.RefreshBook()
            End If

            ' Runs on every activation, whether or not a reload happened.
            bkBook.FocusOnBook()

        Catch excError As Exception

            ErrorHandler(excError)

        End Try

    End Sub
#End Region
#Region "Constructors"
    'Constructor for GoToSearchNode
    Public Sub New(ByVal treBookingNode As TELLERA.Common.Controls.BookingNode)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        Try

            ' Set the book's GoToBooking Node.
            bkBook.GoToBookingNode = treBookingNode

        Catch excError As Exception
            ErrorHandler(excError)
        End Try

    End Sub
#End Region
End Class
