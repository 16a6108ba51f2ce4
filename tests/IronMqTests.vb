Public Class IronMqFixture
    Inherits StandIn

    Public Sub New()
        MyBase.New("IronMQ.exe", "P1 TOKEN """ & RepositoryFile("stubs/IronMQ/cert/localhost.pfx") & """")
    End Sub

    Public Function Client(Optional token As String = "TOKEN") As EasyProxy_Dienst.ironMQ
        Return New EasyProxy_Dienst.ironMQ(New EasyProxy_Dienst.ServerData With {.MQ_project_id = "P1", .MQ_token = token, .MQ_host = "localhost"})
    End Function

End Class

Public Class IronMqTests
    Implements IClassFixture(Of IronMqFixture)

    Private ReadOnly fixture As IronMqFixture
    ''' <summary>
    ''' xUnit creates the class anew for each test, so each test gets its own queue name and tests
    ''' sharing the one server never see each other's messages.
    ''' </summary>
    Private ReadOnly queue As String = "queue-" & Guid.NewGuid().ToString("N")

    Public Sub New(fixture As IronMqFixture)
        Me.fixture = fixture
    End Sub

    Private Sub Post(body As String)
        Using web As New WebClient()
            web.Headers("Authorization") = "OAuth TOKEN"
            web.Headers("Content-Type") = "application/json"
            web.UploadString("https://localhost/3/projects/P1/queues/" & queue & "/messages", "{""messages"":[{""body"":""" & body & """}]}")
        End Using
    End Sub

    <Fact>
    Public Sub GetMessageReservesThePostedMessageAndNothingWhenTheQueueIsEmpty()
        ' Polling the empty queue again and again leaves the client's connections free for the next call.
        For poll As Integer = 1 To 3
            Assert.Null(fixture.Client().getMessage(queue, 60, 0))
        Next
        Post("order 1")
        Dim message As EasyProxy_Dienst.ironMQ.ironMQmessageIn = fixture.Client().getMessage(queue, 60, 0)
        Assert.Equal("order 1", message.body)
        Assert.Equal(1, message.reserved_count)
        Assert.NotEmpty(message.reservation_id)
        Assert.Null(fixture.Client().getMessage(queue, 60, 0))
    End Sub

    <Fact>
    Public Sub ARefusedTokenGivesNothing()
        Post("order 2")
        Assert.Null(fixture.Client("wrong").getMessage(queue, 60, 0))
    End Sub

    <Fact>
    Public Sub DeleteWithTheReservationRemovesTheMessage()
        Post("order 3")
        Dim message As EasyProxy_Dienst.ironMQ.ironMQmessageIn = fixture.Client().getMessage(queue, 1, 0)
        fixture.Client().deleteMessage(queue, message.id, message.reservation_id)
        ' Undeleted, the message would be back once its one-second reservation ran out.
        Thread.Sleep(1500)
        Assert.Null(fixture.Client().getMessage(queue, 60, 0))
    End Sub

    <Fact>
    Public Sub EachRequestAndAnswerLandsInTheMonthsLogFile()
        Post("order 4")
        Dim message As EasyProxy_Dienst.ironMQ.ironMQmessageIn = fixture.Client().getMessage(queue, 60, 0)
        ' The client fixes this path: Program Files, then easyProxy\LOG, then a file named by the
        ' current year and month between dashes.
        Dim log As String = File.ReadAllText(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles) & "\easyProxy\LOG\easyProxyMQ" & Now.ToString("-yyyy-MM-") & ".LOG")
        Assert.Contains("MQ request uri: https://localhost:443/3/projects/P1/queues/" & queue & "/reservations", log)
        Assert.Contains("MQ request response: OK {""messages"":[{""id"":""" & message.id & """,""body"":""order 4""", log)
    End Sub

End Class
