' Wraps the IronMQ v3 HTTP API for one project. getMessage reserves one message from a queue, and
' deleteMessage removes a message by its id and reservation id. Each of them builds a small
' parameter object, serializes it to JSON with Newtonsoft and passes it to MQ_Request. MQ_Request
' builds the URL from the project, host and queue, sends it with an OAuth header and returns the
' response text. Requests, responses and exceptions are appended to a monthly log through Log, and
' failures come back as empty strings or Nothing, so callers must check results.
Imports System.Net
Imports System.Text
Imports System.IO


Imports Newtonsoft.Json

Public Class ironMQ

    Private MQ_project_id As String = "YOUR_PROJECT_ID"
    Private MQ_token As String = "YOUR_TOKEN"

    Private MQ_host As String = "mq-aws-eu-west-1-1.iron.io"
    Const MQ_protocol As String = "https"
    Const MQ_port As Integer = 443
    Const MQ_Api_Version As String = "3"

    ''' <summary>
    ''' The lock belongs to this instance, so it keeps Log calls on this object from interleaving
    ''' writes, but not calls made through other instances.
    ''' </summary>
    Dim logLock As New Object


    ''' <summary>
    ''' Project id, token and host come from the ServerData and replace the field values; protocol,
    ''' port and API version stay fixed.
    ''' </summary>
    Sub New(EasyProxyServer As ServerData)
        Me.MQ_project_id = EasyProxyServer.MQ_project_id
        Me.MQ_token = EasyProxyServer.MQ_token
        Me.MQ_host = EasyProxyServer.MQ_host
    End Sub

    Private Sub Log(ByVal Text As String)

        SyncLock logLock

            Dim EventLog As FileStream = Nothing
            Dim EventLogStream As StreamWriter = Nothing
            Dim dateiname As String
            Dim pfad As String = Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\easyProxy\LOG\"
            ' There is one file per calendar month: easyProxyMQ, then a dash, year, dash, month
            ' and a trailing dash, then .LOG, so every entry of a month lands in the same file.
            dateiname = pfad & "easyProxyMQ" & Now.ToString("-yyyy-MM-") & ".LOG"

            Try

                If IO.Directory.Exists(pfad) = False Then
                    MkDir(pfad)
                End If

                If Not IO.File.Exists(dateiname) Then
                    EventLog = New FileStream(dateiname, FileMode.Create, FileAccess.Write)
                Else
                    EventLog = New FileStream(dateiname, FileMode.Append, FileAccess.Write)
                End If

                EventLogStream = New StreamWriter(EventLog)
                EventLogStream.WriteLine(Now.ToString("dd.MM.yy HH:mm:ss.fff") & " " & Text)
                EventLogStream.Flush()

                EventLogStream.Close()
                EventLog.Close()

            Catch ex As Exception

                ' Write errors are swallowed so that logging never breaks an MQ call, and the
                ' inner Try also absorbs failures while closing.
                Try
                    EventLogStream.Close()
                    EventLog.Close()
                Catch exp As Exception
                End Try

            End Try

        End SyncLock

    End Sub

    Private Function MQ_Request(ByVal http_method As String, ByVal MQ_method As String, ByVal Queue_name As String, ByVal body As String) As String

        Dim MQ_url As String = String.Format("/{0}/projects/{1}/queues/{2}/{3}", MQ_Api_Version, MQ_project_id, Queue_name, MQ_method)
        Dim MQ_uri As String = String.Format("{0}://{1}:{2}{3}", MQ_protocol, MQ_host, MQ_port, MQ_url)
        Dim MQ_WebRequest As HttpWebRequest = WebRequest.Create(MQ_uri)
        Dim data() As Byte = Encoding.ASCII.GetBytes(body)

        Log("MQ request uri: " + MQ_uri)
        Log("MQ request body: " + body)

        Try

            MQ_WebRequest.ContentType = "application/json"
            MQ_WebRequest.Headers.Add("Authorization", "OAuth " + MQ_token)
            MQ_WebRequest.UserAgent = "easyproxy Agent"
            MQ_WebRequest.Method = http_method
            MQ_WebRequest.Timeout = 35000
            MQ_WebRequest.ProtocolVersion = HttpVersion.Version10

            MQ_WebRequest.ContentLength = data.Length
            Net.ServicePointManager.Expect100Continue = True
            ' These are process-wide ServicePointManager settings, so they also apply to other
            ' HTTP requests the program makes after this point.
            Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12

            ' A request is sent only when the body is not empty; otherwise nothing goes out and
            ' the method returns "". Both callers pass serialized JSON, which is at least "{}".
            If data.Length > 0 Then

                Dim MQ_RequestStream As Stream = MQ_WebRequest.GetRequestStream()
                MQ_RequestStream.Write(data, 0, data.Length)
                MQ_RequestStream.Close()
                Dim MQ_Response As HttpWebResponse = MQ_WebRequest.GetResponse

                Dim streamReader As New StreamReader(MQ_Response.GetResponseStream())
                Dim result As String = streamReader.ReadToEnd()
                Log("MQ request response: " + MQ_Response.StatusCode.ToString + " " + result)
                ' Closing the reader and the response gives the connection back for the next request.
                streamReader.Close()
                MQ_Response.Close()

                Return result

            End If

        Catch ex As Exception
            ' GetResponse throws a WebException on a non-success status, so that case is logged
            ' here and reported as "" just like network errors.
            Log("MQ_Request exception: " + ex.Message)
            Return ""
        End Try

        ' no body to post
        Return ""

    End Function


    Public Sub deleteMessage(ByVal queue_name As String, ByVal message_id As String, ByVal reservation_id As String)

        Dim JSONresponse As String
        Dim MQ_delete As MQ_deleteParams
        Dim MQ_deleteJSON As String
        Dim JSONsettings As New JsonSerializerSettings
        JSONsettings.NullValueHandling = NullValueHandling.Ignore

        ' If reservation_id is Nothing, NullValueHandling.Ignore drops it and the body becomes
        ' "{}", which still counts as non-empty, so the DELETE is sent.
        MQ_delete = New MQ_deleteParams With {.reservation_id = reservation_id}
        MQ_deleteJSON = JsonConvert.SerializeObject(MQ_delete, JSONsettings)

        Try
            JSONresponse = MQ_Request("DELETE", "messages/" + message_id, queue_name, MQ_deleteJSON)
            Log("ironMQ DELETE: " + JSONresponse)
        Catch ex As Exception
            Log("deleteMessage Exception:" + ex.Message)
        End Try

    End Sub


    Public Function getMessage(ByVal queue_name As String, ByVal timeout As Integer, ByVal wait As Integer) As ironMQmessageIn

        Dim JSONresponse As String
        Dim MQ_getParams As MQ_getParams
        Dim MQ_getParamsJSON As String
        Dim JSONsettings As New JsonSerializerSettings
        JSONsettings.NullValueHandling = NullValueHandling.Ignore

        ' n = 1 asks for a single message. The delete property keeps its False default and is
        ' still serialized, because only null values are ignored.
        MQ_getParams = New MQ_getParams With {.n = 1, .timeout = timeout, .wait = wait}

        MQ_getParamsJSON = JsonConvert.SerializeObject(MQ_getParams, JSONsettings)


        Try
            JSONresponse = MQ_Request("POST", "reservations", queue_name, MQ_getParamsJSON)

            ' An empty string means the request failed or was never sent; any other text is parsed
            ' as a reservation response.
            If JSONresponse > "" Then

                Dim messagesIn As ironMQmessagesIn = JsonConvert.DeserializeObject(Of ironMQmessagesIn)(JSONresponse, JSONsettings)

                ' Only the first message is returned. An empty array ends the loop and gives
                ' Nothing, and a missing messages array throws and is caught below.
                For Each single_message As ironMQmessageIn In messagesIn.messages
                    Log("single_message id: " + single_message.id + " reservation_id: " + single_message.reservation_id + " body: " + single_message.body)
                    Return single_message
                Next

            End If


        Catch ex As Exception
            Log("getMessage Exception: " + ex.Message)
        End Try

        Return Nothing

    End Function

    <Serializable>
    Private Class ironMQMessageOut
        Public Property body As String
        Public Property timeout As String
        Public Property delay As String
        Public Property expires_in As String
    End Class

    <Serializable>
    Private Class MQ_getParams
        ''' <summary>
        ''' getMessage overwrites n, timeout and wait, so only the delete default takes effect from
        ''' here.
        ''' </summary>
        Public Property n As Integer = 1
        Public Property timeout As Integer = 60
        Public Property wait As Integer = 30
        Public Property delete As Boolean = False
    End Class

    <Serializable>
    Public Class ironMQmessageIn
        Public Property id As String
        Public Property body As String
        Public Property reserved_count As Integer
        Public Property reservation_id As String
    End Class

    <Serializable>
    Private Class ironMQmessagesIn
        ''' <summary>
        ''' This mirrors the reservation response, whose JSON "messages" property holds an array of
        ''' messages.
        ''' </summary>
        Public Property messages As ironMQmessageIn()
    End Class

    <Serializable>
    Private Class MQ_deleteParams
        Public Property reservation_id As String
    End Class

End Class
