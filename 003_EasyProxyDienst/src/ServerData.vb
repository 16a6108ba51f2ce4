''' <summary>
''' Connection data of the message-queue server that ironMQ reads when it is created.
''' </summary>
Public Class ServerData
    Public Property MQ_project_id As String
    Public Property MQ_token As String
    Public Property MQ_host As String
End Class
