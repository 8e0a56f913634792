Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' A confirmation's e-mail body is built from the reservation's header row and its department row;
''' a confirmation's Word merge reads its template from the database before Word is started.
''' </summary>
Public Class ConfirmationTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function View(ByVal objConfirmation As Confirmation, ByVal strField As String) As DataView
        Return CType(GetType(Confirmation).GetField(strField, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(objConfirmation), DataView)
    End Function

    <Fact>
    Public Sub EmailBodyPrintsDepartmentTitleAndReservation_WithTheHeaderFieldsBesideTheContactAndValuesEncoded()
        Dim objConfirmation As Confirmation
        Using New MessageWatcher()
            ' The confirmation reads its saved settings while it is built; no server answers here.
            objConfirmation = New Confirmation()
        End Using

        Dim dtbDepartment As New DataTable("Department")
        For Each strColumn As String In {"Department", "Address1", "Address2", "Address3", "Address4", "Phone"}
            dtbDepartment.Columns.Add(strColumn)
        Next
        dtbDepartment.Rows.Add("Events Office", "1 College Road", Nothing, Nothing, Nothing, "555-0199")
        View(objConfirmation, "dvwDepartment").Table = dtbDepartment

        Dim dtbDetail As New DataTable("Detail")
        dtbDetail.Columns.Add("ReservationID", GetType(Integer))
        dtbDetail.Columns.Add("TransactionID", GetType(Integer))
        dtbDetail.Columns.Add("RecordType", GetType(Integer))
        View(objConfirmation, "dvwDetail").Table = dtbDetail

        Dim dtbHeader As New DataTable
        For Each strColumn As String In {"ReservationID", "Contact", "GroupName", "Address1", "Address2", "Address3", "Address4", "EventName", "StatusDescription"}
            dtbHeader.Columns.Add(strColumn)
        Next
        dtbHeader.Rows.Add("42", "Ann <Lee>", "Chess Club", Nothing, Nothing, Nothing, Nothing, "Spring Fair", "Confirmed")
        GetType(Confirmation).GetField("aintHeaderFields", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(objConfirmation, New ArrayList From {DepartmentHeaderField.EventName, DepartmentHeaderField.[Status]})

        Dim strText As New System.Text.StringBuilder
        Using watcher As New MessageWatcher()
            objConfirmation.GetDetailHTMLBody(strText, dtbHeader.DefaultView(0), 0, 0, False, "Confirmation", False)
            Assert.Empty(watcher.Messages)
        End Using

        Dim strBody As String = strText.ToString
        Assert.Contains(">Events Office</DIV>", strBody)
        Assert.Contains(">555-0199</DIV>", strBody)
        Assert.DoesNotContain(">1 College Road</DIV>" & vbLf & "<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: center""></DIV>", strBody)
        Assert.Contains(">Confirmation</DIV>", strBody)
        Assert.Contains(">Reservation: 42</TD>", strBody)
        ' The first header field sits beside the contact, the next beside the group.
        Assert.Matches("Ann &lt;Lee&gt;</TD>\s*<TD[^>]*>Event Name: Spring Fair</TD>", strBody)
        Assert.Matches("Chess Club</TD>\s*<TD[^>]*>Status: Confirmed</TD>", strBody)
    End Sub

    <Fact>
    Public Sub WordMergeReadsItsTemplateFromTheDatabaseFirst()
        Dim strError As String
        Try
            Using cnn As New System.Data.SqlClient.SqlConnection(DataAccessComponent.ConnectionString)
                cnn.Open()
            End Using
            strError = "(the database answered)"
        Catch ex As Exception
            strError = ex.Message
        End Try

        Using watcher As New MessageWatcher()
            ' The confirmation reads its settings while it is built; that error is not the merge's.
            Dim objConfirmation As New Confirmation()
            watcher.Messages.Clear()

            objConfirmation.GenerateWordMergeDocument(3, False, False, 0)

            ' The connection error is reported, and no merged document is offered for viewing.
            Assert.Equal(1, watcher.Messages.Count)
            Assert.Contains(strError.Substring(0, Math.Min(30, strError.Length)), watcher.Messages(0))
        End Using
    End Sub

End Class
