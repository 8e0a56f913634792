Imports System.IO
Imports System.Net

''' <summary>
''' A loopback host in the place of the App Facade web service, which the data layer calls once
''' DataAccessComponent.AppFacadeUrl is set (the URL is set here and cleared on Dispose). It records
''' each request as "path body" and answers with the table the test gives for it, or with an
''' empty table; with a StatusCode other than 200 it answers that status alone, as a failing service.
''' </summary>
Friend NotInheritable Class AppFacadeHost
    Implements IDisposable

    Public ReadOnly Requests As New List(Of String)
    Private ReadOnly listener As New HttpListener()
    Private ReadOnly fnReply As Func(Of String, String)
    Public Property StatusCode As Integer = 200

    ''' <summary>reply: from the request ("path body") to a table made by Table, or Nothing for an empty one.</summary>
    Public Sub New(ByVal reply As Func(Of String, String))
        fnReply = reply
        Dim tcp As New Sockets.TcpListener(IPAddress.Loopback, 0)
        tcp.Start()
        Dim intPort As Integer = CType(tcp.LocalEndpoint, IPEndPoint).Port
        tcp.Stop()
        listener.Prefixes.Add("http://localhost:" & intPort & "/")
        listener.Start()
        Dim worker As New Threading.Thread(AddressOf Serve) With {.IsBackground = True}
        worker.Start()
        TELLERA.Common.DataAccessComponent.AppFacadeUrl = "http://localhost:" & intPort
    End Sub

    ''' <summary>A reply holding one table: columns as "Name:System.Type", rows as JSON objects.</summary>
    Public Shared Function Table(ByVal astrColumns() As String, ByVal ParamArray astrRows() As String) As String
        Dim strColumns As String = String.Join(",", astrColumns.Select(Function(s) "{""Name"":""" & s.Split(":"c)(0) & """,""Type"":""" & s.Split(":"c)(1) & """,""AllowDbNull"":true}"))
        Dim strData As String = "[" & String.Join(",", astrRows) & "]"
        Return "{""Error"":false,""RecordsAffected"":0,""Tables"":[],""Columns"":[" & strColumns & "],""Data"":""" & strData.Replace("\", "\\").Replace("""", "\""") & """}"
    End Function

    ''' <summary>A GetDataSet reply holding the tables made by Table, in order.</summary>
    Public Shared Function DataSet(ByVal ParamArray astrTables() As String) As String
        Return "{""Error"":false,""Tables"":[" & String.Join(",", astrTables) & "]}"
    End Function

    Private Sub Serve()
        Try
            Do
                Dim ctx As HttpListenerContext = listener.GetContext()
                Dim strRequest As String
                Using rdr As New StreamReader(ctx.Request.InputStream)
                    strRequest = ctx.Request.Url.AbsolutePath & " " & rdr.ReadToEnd()
                End Using
                SyncLock Requests
                    Requests.Add(strRequest)
                End SyncLock
                If StatusCode <> 200 Then
                    ctx.Response.StatusCode = StatusCode
                Else
                    Dim strReply As String = If(fnReply(strRequest), Table({"ID:System.Int32"}))
                    Dim abytReply() As Byte = System.Text.Encoding.UTF8.GetBytes(strReply)
                    ctx.Response.ContentType = "application/json"
                    ctx.Response.OutputStream.Write(abytReply, 0, abytReply.Length)
                End If
                ctx.Response.Close()
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        TELLERA.Common.DataAccessComponent.AppFacadeUrl = String.Empty
        listener.Close()
    End Sub

End Class
