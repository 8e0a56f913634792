Imports TELLERA.Configuration

''' <summary>
''' One billing reference object saved again through the loopback host, which answers each save with
''' success and each read with the row as saved (BR-1 at change counter 1, BR-2 at 2).
''' </summary>
Public Class BillingReferenceTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>An add, a rename and one more save: each save after the first is keyed on the code and counter as last saved.</summary>
    <Fact>
    Public Sub Save_AfterAnAddAndAfterARename_KeysTheNextSaveOnTheSavedRow()
        Using host As New AppFacadeHost(Function(s) TestGlobals.SavedCodeReply("BillingReference", "BR-", s))
            Dim objBillingReference As New BillingReference(4) With {.BillingReference = "BR-1", .Description = String.Empty, .Notes = String.Empty}

            objBillingReference.Save()
            objBillingReference.BillingReference = "BR-2"
            objBillingReference.Save()
            objBillingReference.Save()

            Dim lstSaves As List(Of String) = host.Requests.Where(Function(s) s.Contains("@NewBillingReference")).ToList()
            Assert.Equal(3, lstSaves.Count)
            Assert.Contains("""ParameterName"":""@OriginalBillingReference"",""Value"":""BR-1""", lstSaves(1))
            Assert.Contains("""ParameterName"":""@OriginalBillingReference"",""Value"":""BR-2""", lstSaves(2))
            Assert.Contains("""ParameterName"":""@ChangeCounter"",""Value"":2", lstSaves(2))
        End Using
    End Sub

End Class
