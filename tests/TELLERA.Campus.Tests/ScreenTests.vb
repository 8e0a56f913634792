Imports TELLERA.Campus
Imports TELLERA.Common

''' <summary>
''' The campus screens the base screen opens, under Xvfb: each opens and reads its lists through
''' the program's data layer from the database, which does not answer here, so the error handler
''' reports the connection error.
''' </summary>
Public Class ScreenTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>The message of the data layer's connection error on this machine.</summary>
    Private Shared Function ConnectionError() As String
        Try
            Using cnn As New System.Data.SqlClient.SqlConnection(DataAccessComponent.ConnectionString)
                cnn.Open()
            End Using
        Catch ex As Exception
            Return ex.Message
        End Try
        Return "(the database answered)"
    End Function

    Private Shared Sub OpensAndReachesTheDatabase(ByVal createForm As Func(Of Form))
        Using watcher As New MessageWatcher()
            Dim frm As Form = createForm()
            frm.Show()
            Application.DoEvents()
            Assert.True(frm.Visible)
            Dim lstOpening As List(Of String) = watcher.Messages.ToList()
            frm.Close()
            Application.DoEvents()
            ' While it opens, the handler's boxes show the start of the connection error and no
            ' other error.
            Dim strError As String = ConnectionError()
            Assert.NotEmpty(lstOpening)
            Assert.All(lstOpening, Sub(m) Assert.Contains(strError.Substring(0, Math.Min(30, strError.Length)), m))
        End Using
    End Sub

    <Fact>
    Public Sub AcademicBrowser_Opens()
        OpensAndReachesTheDatabase(Function() New frmAcademicBrowse())
    End Sub

    ''' <summary>
    ''' Academic Book shown as the active MDI child draws itself and then rests: the message loop
    ''' goes on, so a timer on the same thread ticks (MdiMessageLoop).
    ''' </summary>
    <Fact>
    Public Sub AcademicBook_AsTheActiveMdiChild_LetsTheMessageLoopRun()
        AssertTheMessageLoopRuns(Function()
                                     TestGlobals.SetUp()
                                     Return New frmAcademicBook
                                 End Function)
    End Sub

    <Fact>
    Public Sub CourseNavigator_LoadsItsCourseFromTheDatabase()
        ' The course is read while the navigator is built, before any window shows.
        Dim ex As System.Data.SqlClient.SqlException = Assert.Throws(Of System.Data.SqlClient.SqlException)(Function() New frmCourseNavigator(1))
        Assert.StartsWith(ex.Message.Split(CChar(vbLf))(0), ConnectionError())
    End Sub

    <Fact>
    Public Sub Terms_Opens()
        OpensAndReachesTheDatabase(Function() New frmTermBrowse())
    End Sub

End Class
