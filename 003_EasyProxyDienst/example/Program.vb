' Reserves the next message of a queue on the server at localhost, prints it, deletes it and
' shows that the queue then answers Nothing. Usage: mono Example.exe PROJECT_ID TOKEN QUEUE
Module Program

    Sub Main(args As String())
        Dim queue As New ironMQ(New ServerData With {.MQ_project_id = args(0), .MQ_token = args(1), .MQ_host = "localhost"})
        Dim message As ironMQ.ironMQmessageIn = queue.getMessage(args(2), 60, 5)
        If message Is Nothing Then
            Console.WriteLine("No message on " & args(2))
            Return
        End If
        Console.WriteLine("Reserved {0}: ""{1}"", reserved {2} time(s), reservation {3}", message.id, message.body, message.reserved_count, message.reservation_id)
        queue.deleteMessage(args(2), message.id, message.reservation_id)
        Console.WriteLine("Deleted {0}; next reservation: {1}", message.id, If(queue.getMessage(args(2), 60, 0) Is Nothing, "Nothing", "a message"))
    End Sub

End Module
