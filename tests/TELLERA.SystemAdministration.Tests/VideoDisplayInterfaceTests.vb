' Tests drive the Video Display Interface export through its setup form. Export shows the form
' from VideoDisplayInterface.ShowForm under a base form, sets the format, a temp file path and the
' bookings per slide, and calls WriteExportFile with the three fixed bookings from Bookings. It
' then reads the file back and deletes it. The Janus case checks fixed-width records, and the
' PowerPoint case checks slides headed by a date. The last test calls the private ValidateFields
' directly on a PowerPoint setup with a bad folder and checks both error texts.
Imports System.Reflection
Imports TELLERA.SystemAdministration

''' <summary>
''' The Video Display Interface export writes the bookings it is given in the format chosen on its
''' setup form, to the export file path of the form.
''' </summary>
Public Class VideoDisplayInterfaceTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    ''' <summary>
    ''' Three bookings: two on 3 March 2026 and one on 4 March. The second row's group and event
    ''' names are longer than 24 characters, to test the cut.
    ''' </summary>
    Private Shared Function Bookings() As DataView
        Dim dt As New DataTable("Data")
        dt.Columns.Add("BookingDate", GetType(DateTime))
        dt.Columns.Add("TimeEventStart", GetType(DateTime))
        dt.Columns.Add("TimeEventEnd", GetType(DateTime))
        dt.Columns.Add("GroupName", GetType(String))
        dt.Columns.Add("RoomDescription", GetType(String))
        dt.Columns.Add("EventName", GetType(String))
        dt.Rows.Add(#3/3/2026#, #3/3/2026 2:05:00 PM#, #3/3/2026 3:30:00 PM#, "Board", "Room 101", "Budget Meeting")
        dt.Rows.Add(#3/3/2026#, #3/3/2026 4:00:00 PM#, #3/3/2026 5:00:00 PM#, "Friends of the Library Foundation", "Hall", "Spring Gala Planning Committee")
        dt.Rows.Add(#3/4/2026#, #3/4/2026 9:00:00 AM#, #3/4/2026 10:15:00 AM#, "Chess Club", "Room 7", "Practice")
        Return New DataView(dt)
    End Function

    ''' <summary>Opens the setup form, picks the format and the file, and writes the export.</summary>
    Private Shared Function Export(ByVal intFormat As VideoDisplayInterface.ExportFormat, ByVal intBookingsPerSlide As Integer) As String
        ' A GUID in the name keeps runs from sharing a file; the export writes the file, not this
        ' method.
        Dim strFile As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "vdi_" & Guid.NewGuid().ToString("N") & ".txt")
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim objSetup As New VideoDisplayInterface()
            objSetup.ShowForm(frmBase)
            ' The cast fails unless ShowForm built a frmReportSetupVDI.
            Dim frm As frmReportSetupVDI = CType(objSetup.Form, frmReportSetupVDI)
            Application.DoEvents()

            ' Setting SelectedValue from code raises no SelectionChangeCommitted, so the format
            ' handler does not run here; the validation test invokes it.
            frm.cboFormat.SelectedValue = CInt(intFormat)
            Item(Of TextBox)(frm, "txtExportFilePath").Text = strFile
            ' Janus is called with 0 here; PowerPoint uses the value to fill its slides.
            Item(Of TELLERA.Common.Controls.NumericTextBox)(frm, "txtBookingsPerSlide").Value = intBookingsPerSlide
            frm.WriteExportFile(Bookings())
            frm.Close()
        End Using
        frmBase.Close()
        ' If the export wrote nothing, ReadAllText throws FileNotFoundException and the test
        ' fails.
        Dim strText As String = System.IO.File.ReadAllText(strFile)
        System.IO.File.Delete(strFile)
        Return strText
    End Function

    <Fact>
    Public Sub Janus_WritesFixedWidthLinesOfGroupRoomTimesAndEvent()
        ' Splitting on CRLF with None keeps the empty string after the last line break, so three
        ' bookings give four entries.
        Dim astrLines() As String = Export(VideoDisplayInterface.ExportFormat.Janus, 0).Split({vbCrLf}, StringSplitOptions.None)

        Assert.Equal(4, astrLines.Length)
        Assert.Equal("", astrLines(3))
        ' Widths add up to 24 + 24 + 4 + 4 + 24 = 80. Times are 24-hour with no separator, so 2:05
        ' PM gives 1405 and 3:30 PM gives 1530.
        Assert.Equal("Board".PadRight(24) & "Room 101".PadRight(24) & "1405" & "1530" & "Budget Meeting".PadRight(24), astrLines(0))
        ' Names longer than 24 characters are cut, so every line is 80 characters.
        Assert.Equal("Friends of the Library F" & "Hall".PadRight(24) & "1600" & "1700" & "Spring Gala Planning Com", astrLines(1))
        ' Take(3) leaves out the empty entry at the end.
        Assert.All(astrLines.Take(3), Sub(s) Assert.Equal(80, s.Length))
    End Sub

    <Fact>
    Public Sub Powerpoint_StartsEachSlideWithTheDateOfItsFirstBooking()
        ' With 2 bookings per slide the three bookings split 2 + 1. Here the split falls where the
        ' date changes, so the headings are 3 March and then 4 March.
        Dim strText As String = Export(VideoDisplayInterface.ExportFormat.Powerpoint, 2)

        ' Headings use the en-US long date from TestGlobals; each booking line is a tab, the start
        ' and end times in lower-case am/pm with no leading zero, the event and then the room, and
        ' every line ends with CRLF.
        Assert.Equal("Tuesday, March 3, 2026" & vbCrLf &
                     vbTab & "2:05 pm 3:30 pm Budget Meeting Room 101" & vbCrLf &
                     vbTab & "4:00 pm 5:00 pm Spring Gala Planning Committee Hall" & vbCrLf &
                     "Wednesday, March 4, 2026" & vbCrLf &
                     vbTab & "9:00 am 10:15 am Practice Room 7" & vbCrLf, strText)
    End Sub

    <Fact>
    Public Sub ValidateFields_PowerpointWantsBookingsPerSlideAndAnExistingFolder()
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim objSetup As New VideoDisplayInterface()
            objSetup.ShowForm(frmBase)
            Dim frm As frmReportSetupVDI = CType(objSetup.Form, frmReportSetupVDI)
            Application.DoEvents()
            frm.cboFormat.SelectedValue = CInt(VideoDisplayInterface.ExportFormat.Powerpoint)
            ' The handler is invoked so that the form switches to its PowerPoint fields, as a
            ' user's choice would.
            frm.GetType().GetMethod("cboFormat_SelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {frm.cboFormat, EventArgs.Empty})
            ' A rooted path under a folder that does not exist on the current drive.
            Item(Of TextBox)(frm, "txtExportFilePath").Text = "\no such folder\vdi.txt"
            watcher.Messages.Clear()

            Dim objErrors As New TELLERA.Common.Globals.ErrorList
            ' The type array picks the ValidateFields overload whose one parameter is a ByRef
            ' ErrorList; the boxed Boolean result is turned back by CBool.
            Dim blnValid As Boolean = CBool(frm.GetType().GetMethod("ValidateFields", BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {GetType(TELLERA.Common.Globals.ErrorList).MakeByRefType()}, Nothing).Invoke(frm, {objErrors}))
            Application.DoEvents()

            Assert.False(blnValid)
            Assert.Contains("Export File Path is invalid.", objErrors.ToString())
            ' Bookings per slide was never set on this form, and this error expects it to stay
            ' below one.
            Assert.Contains("Bookings Per Slide must be greater than zero.", objErrors.ToString())
            frm.Close()
        End Using
        frmBase.Close()
    End Sub

End Class
