' Stand-in for the IronMQ message-queue service that ironMQ (003_EasyProxyDienst) calls, on the
' v3 API paths it builds. HTTPS on 127.0.0.1:443 with the certificate that setup-cert.sh makes.
' It checks the project id in the path and the "OAuth <token>" header it was started with, and
' keeps its queues in memory: POST .../messages puts messages on a queue, POST .../reservations
' reserves up to n of them for timeout seconds (waiting up to wait seconds for one to come), and
' DELETE .../messages/ID removes a message when the body names its current reservation_id.
' Start: mono IronMQ.exe PROJECT_ID TOKEN [CERTIFICATE.pfx]
Module Program

    Private Class Message
        Public Id As String
        Public Body As String
        Public ReservedCount As Integer
        Public ReservationId As String
        Public ReservedUntil As Date
    End Class

    Private projectId As String
    Private token As String
    Private certificate As Security.Cryptography.X509Certificates.X509Certificate2
    Private ReadOnly queues As New Dictionary(Of String, List(Of Message))
    Private nextId As Long

    Sub Main(args As String())
        projectId = args(0)
        token = args(1)
        Dim pfx As String = If(args.Length > 2, args(2), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "cert", "localhost.pfx"))
        certificate = New Security.Cryptography.X509Certificates.X509Certificate2(pfx, "")
        Dim listener As New TcpListener(IPAddress.Loopback, 443)
        listener.Start()
        Console.WriteLine("IronMQ listening on https://localhost:443 for project " & projectId)
        Do
            Dim client As TcpClient = listener.AcceptTcpClient()
            Threading.ThreadPool.QueueUserWorkItem(Sub() Serve(client))
        Loop
    End Sub

    Private Sub Serve(client As TcpClient)
        Try
            Using tls As New Security.SslStream(client.GetStream())
                tls.AuthenticateAsServer(certificate, False, Security.Authentication.SslProtocols.Tls12, False)
                Dim reader As New StreamReader(tls, Text.Encoding.ASCII)
                Dim requestLine As String = reader.ReadLine()
                ' As the real service does, the connection stays open for the client's next request.
                Do While requestLine IsNot Nothing
                    Dim request As String() = requestLine.Split(" "c)
                    Dim headers As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    Dim line As String = reader.ReadLine()
                    Do While line <> ""
                        headers(line.Substring(0, line.IndexOf(":"c))) = line.Substring(line.IndexOf(":"c) + 1).Trim()
                        line = reader.ReadLine()
                    Loop
                    Dim body(If(headers.ContainsKey("Content-Length"), CInt(headers("Content-Length")), 0) - 1) As Char
                    reader.ReadBlock(body, 0, body.Length)
                    Dim status As Integer = 200
                    Dim answer As JObject = Handle(request(0), request(1), If(headers.ContainsKey("Authorization"), headers("Authorization"), ""), New String(body), status)
                    Dim json As String = answer.ToString(Newtonsoft.Json.Formatting.None)
                    Console.WriteLine(request(0) & " " & request(1) & " " & New String(body) & " -> " & status & " " & json)
                    Dim bytes As Byte() = Text.Encoding.UTF8.GetBytes(json)
                    Dim head As Byte() = Text.Encoding.ASCII.GetBytes("HTTP/1.1 " & status & " " & CType(status, HttpStatusCode).ToString() & vbCrLf & "Content-Type: application/json" & vbCrLf & "Content-Length: " & bytes.Length & vbCrLf & vbCrLf)
                    tls.Write(head.Concat(bytes).ToArray(), 0, head.Length + bytes.Length)
                    requestLine = reader.ReadLine()
                Loop
            End Using
        Catch ex As Exception
            Console.WriteLine("Connection failed: " & ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Answers one request on /3/projects/PROJECT/queues/QUEUE/...; status is set for errors.
    ''' </summary>
    Private Function Handle(method As String, path As String, authorization As String, body As String, ByRef status As Integer) As JObject
        Dim parts As String() = path.Split("/"c)
        If parts.Length < 7 OrElse parts(1) <> "3" OrElse parts(2) <> "projects" OrElse parts(4) <> "queues" Then
            status = 404
            Return New JObject(New JProperty("msg", "Not found"))
        End If
        If parts(3) <> projectId OrElse authorization <> "OAuth " & token Then
            status = 401
            Return New JObject(New JProperty("msg", "Invalid project/token combination"))
        End If
        Dim request As JObject = If(body = "", New JObject(), JObject.Parse(body))
        Dim queue As List(Of Message)
        SyncLock queues
            If Not queues.ContainsKey(parts(5)) Then queues(parts(5)) = New List(Of Message)
            queue = queues(parts(5))
        End SyncLock

        If method = "POST" AndAlso parts(6) = "messages" AndAlso parts.Length = 7 Then
            Dim ids As New JArray()
            SyncLock queues
                ' Only each message's body is kept. Other fields that the IronMQ v3 API accepts on
                ' a posted message, such as delay, are ignored here, so every posted message can
                ' be reserved at once.
                For Each posted As JObject In request("messages")
                    nextId += 1
                    queue.Add(New Message With {.Id = CStr(nextId), .Body = CStr(posted("body"))})
                    ids.Add(CStr(nextId))
                Next
            End SyncLock
            Return New JObject(New JProperty("ids", ids), New JProperty("msg", "Messages put on queue."))
        End If

        If method = "POST" AndAlso parts(6) = "reservations" Then
            ' Here n, timeout and wait have no upper bounds, whereas IronMQ allows at most 100
            ' messages and 30 seconds of wait.
            Dim n As Integer = If(request("n"), 1)
            Dim timeout As Integer = If(request("timeout"), 60)
            Dim deadline As Date = Now.AddSeconds(If(request("wait"), 0))
            Dim reserved As New JArray()
            Do
                SyncLock queues
                    For Each m As Message In queue.Where(Function(q) q.ReservedUntil <= Now).Take(n).ToList()
                        m.ReservedCount += 1
                        m.ReservationId = Guid.NewGuid().ToString("N")
                        m.ReservedUntil = Now.AddSeconds(timeout)
                        reserved.Add(New JObject(New JProperty("id", m.Id), New JProperty("body", m.Body), New JProperty("reserved_count", m.ReservedCount), New JProperty("reservation_id", m.ReservationId)))
                    Next
                End SyncLock
                If reserved.Count > 0 OrElse Now >= deadline Then Return New JObject(New JProperty("messages", reserved))
                Threading.Thread.Sleep(100)
            Loop
        End If

        If method = "DELETE" AndAlso parts(6) = "messages" AndAlso parts.Length = 8 Then
            SyncLock queues
                Dim m As Message = queue.FirstOrDefault(Function(q) q.Id = parts(7))
                If m Is Nothing Then
                    status = 404
                    Return New JObject(New JProperty("msg", "Message not found"))
                End If
                If m.ReservationId <> CStr(request("reservation_id")) OrElse m.ReservedUntil <= Now Then
                    status = 403
                    Return New JObject(New JProperty("msg", "Reservation has expired or does not match"))
                End If
                queue.Remove(m)
            End SyncLock
            Return New JObject(New JProperty("msg", "Deleted"))
        End If

        status = 404
        Return New JObject(New JProperty("msg", "Not found"))
    End Function

End Module
