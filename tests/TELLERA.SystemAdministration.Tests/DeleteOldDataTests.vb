' Tests drive frmDeleteOldData by reflection: Delete opens it as an MDI child of a base form,
' ticks the bookings box, sets the booking date, calls the private DeleteOldData method and
' returns the messages the watcher gathered. The two facts put the date one day on each side of
' the 90-day limit. The constructor resets the global state for each test, as xUnit builds a new
' instance for every test.
Imports System.Reflection
Imports TELLERA.SystemAdministration

''' <summary>
''' Delete Old Data deletes bookings only when they are at least 90 days old; a valid request is
''' confirmed and then goes to the database.
''' </summary>
Public Class DeleteOldDataTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' Reads a control by instance property name, public or not, on the form's runtime type; a
    ''' wrong name leaves GetProperty with Nothing, so GetValue throws a NullReferenceException.
    ''' </summary>
    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    Private Shared Function Delete(ByVal dteBookings As Date) As List(Of String)
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As New frmDeleteOldData With {.MdiParent = frmBase}
            frm.Show()
            ' Lets the form finish loading before its fields are set.
            Application.DoEvents()
            Item(Of CheckBox)(frm, "chkBookings").Checked = True
            Item(Of TELLERA.Common.Controls.CalendarDropDown)(frm, "calBookingDate").DateSelected = dteBookings
            GetType(frmDeleteOldData).GetMethod("DeleteOldData", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
            Application.DoEvents()
            frm.Close()
            ' The list is copied while the watcher is still in scope.
            Return watcher.Messages.ToList()
        End Using
    End Function

    <Fact>
    Public Sub Bookings_LessThan90DaysOld_AreRefused()
        ' 89 days back is one day short of the limit, so only the refusal is shown.
        Dim lstMessages As List(Of String) = Delete(Date.Today.AddDays(-89))
        Assert.Single(lstMessages)
        Assert.Contains("Booking Date must be at least 90 days prior to today.", lstMessages(0))
    End Sub

    <Fact>
    Public Sub Bookings_90DaysOld_AreConfirmedAndSentToTheDatabase()
        ' 90 days back is the limit itself and passes: first the confirmation, then the connection
        ' error from the server that does not answer.
        Dim lstMessages As List(Of String) = Delete(Date.Today.AddDays(-90))
        Assert.Equal(2, lstMessages.Count)
        Assert.Contains("permanent", lstMessages(0))
        Assert.True(lstMessages(1).Contains("SNI") OrElse lstMessages(1).Contains("server"))
    End Sub

End Class
