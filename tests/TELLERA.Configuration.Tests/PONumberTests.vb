Imports TELLERA.Configuration

''' <summary>
''' One PO number object saved again and again through the loopback host, which answers each save
''' with success, each read with the row as saved (PO-1 at change counter 1, PO-2 at 2) and each
''' schema with the PO number column.
''' </summary>
Public Class PONumberTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Reply(ByVal strRequest As String) As String
        Return TestGlobals.SavedCodeReply("PONumber", "PO-", strRequest)
    End Function

    ''' <summary>An add, a rename and one more save: each save after the first is keyed on the number and counter as last saved.</summary>
    <Fact>
    Public Sub Save_AfterAnAddAndAfterARename_KeysTheNextSaveOnTheSavedRow()
        Using host As New AppFacadeHost(AddressOf Reply)
            Dim objPONumber As New PONumber(4) With {.PONumber = "PO-1", .Description = String.Empty, .Notes = String.Empty}

            objPONumber.Save()
            objPONumber.PONumber = "PO-2"
            objPONumber.Save()
            objPONumber.Save()

            Dim lstSaves As List(Of String) = host.Requests.Where(Function(s) s.Contains("@NewPONumber")).ToList()
            Assert.Equal(3, lstSaves.Count)
            Assert.Contains("""ParameterName"":""@OriginalPONumber"",""Value"":""PO-1""", lstSaves(1))
            Assert.Contains("""ParameterName"":""@ChangeCounter"",""Value"":1", lstSaves(1))
            Assert.Contains("""ParameterName"":""@OriginalPONumber"",""Value"":""PO-2""", lstSaves(2))
            Assert.Contains("""ParameterName"":""@ChangeCounter"",""Value"":2", lstSaves(2))
        End Using
    End Sub

    ''' <summary>An add that the server turns down, then the same add again: the second goes as an add too.</summary>
    <Fact>
    Public Sub Save_AgainAfterAFailedAdd_GoesAsAnAddAgain()
        Dim intSaves As Integer
        Using host As New AppFacadeHost(Function(s)
                                            If Not s.Contains("@NewPONumber") Then Return Reply(s)
                                            intSaves += 1
                                            Return AppFacadeHost.Table({"Success:System.Int32"}, "{""Success"":" & If(intSaves = 1, 0, 1) & "}")
                                        End Function)
            Dim objPONumber As New PONumber(4) With {.PONumber = "PO-1", .Description = String.Empty, .Notes = String.Empty}

            Assert.ThrowsAny(Of Exception)(Sub() objPONumber.Save())
            objPONumber.Save()

            Dim lstSaves As List(Of String) = host.Requests.Where(Function(s) s.Contains("@NewPONumber")).ToList()
            Assert.Equal(lstSaves(0), lstSaves(1))
        End Using
    End Sub

End Class
