' Stand-in for the loyalty and voucher web service that CU_WebAPI (001_EasyZVTValdeTro) calls.
' SOAP 1.1 over plain HTTP on localhost (127.0.0.1). It checks the AuthSoapHd3 header against the
' provider and password it was started with and answers a SOAP fault otherwise. The voucher
' operations do their work in Vouchers.vb; every other operation gets an empty reply of its
' declared type. Requests and replies are read and written with CU_WebAPI's own types.
' Start: mono LoyaltyService.exe PROVIDER PASSWORD [PORT]; the port defaults to the one in
' CU_WebAPI's setting EasyZVT_ValdeTro_CU_WebAPI.
Module Program

    Private Const SoapNamespace As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Private provider As String
    Private password As String
    Private ReadOnly serializers As New Dictionary(Of String, XmlSerializer())
    Private ReadOnly headerSerializer As New XmlSerializer(GetType(AuthSoapHd3))

    Sub Main(args As String())
        provider = args(0)
        password = args(1)
        Dim port As Integer = If(args.Length > 2, CInt(args(2)), New Uri(New CU_WebAPI().Url).Port)
        Dim listener As New HttpListener()
        listener.Prefixes.Add("http://localhost:" & port & "/")
        listener.Start()
        Console.WriteLine("LoyaltyService listening on port " & port)
        Do
            Dim context As HttpListenerContext = listener.GetContext()
            Try
                Answer(context)
            Catch ex As Exception
                Console.WriteLine(ex.Message)
                context.Response.Abort()
            End Try
        Loop
    End Sub

    Private Sub Answer(context As HttpListenerContext)
        Dim request As New XmlDocument()
        request.Load(context.Request.InputStream)
        Dim names As New XmlNamespaceManager(request.NameTable)
        names.AddNamespace("soap", SoapNamespace)
        Dim operation As XmlNode = request.SelectSingleNode("/soap:Envelope/soap:Body/*", names)
        Dim header As XmlNode = request.SelectSingleNode("/soap:Envelope/soap:Header/*[local-name()='AuthSoapHd3']", names)
        Dim auth As AuthSoapHd3 = Nothing
        If header IsNot Nothing Then auth = headerSerializer.Deserialize(New XmlNodeReader(header))

        Dim signedIn As Boolean = auth IsNot Nothing AndAlso auth.provider = provider AndAlso auth.password = password
        Dim method As MethodInfo = GetType(CU_WebAPI).GetMethod(operation.LocalName)
        Dim answer As Object = Nothing
        If signedIn Then
            Dim values As Object() = SerializersOf(method)(0).Deserialize(New XmlNodeReader(operation))
            Dim parameters As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each parameter As ParameterInfo In method.GetParameters()
                parameters(parameter.Name) = values(parameter.Position)
            Next
            Console.WriteLine(method.Name & " " & String.Join(" ", parameters.Select(Function(p) p.Key & "=" & Describe(p.Value))))
            answer = Reply(method, parameters)
        Else
            Console.WriteLine(operation.LocalName & " refused: sign-in failed")
            context.Response.StatusCode = 500
        End If

        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer As XmlWriter = XmlWriter.Create(context.Response.OutputStream, New XmlWriterSettings With {.Encoding = New Text.UTF8Encoding(False)})
            writer.WriteStartElement("soap", "Envelope", SoapNamespace)
            writer.WriteStartElement("soap", "Body", SoapNamespace)
            If signedIn Then
                SerializersOf(method)(1).Serialize(writer, New Object() {answer})
            Else
                writer.WriteStartElement("soap", "Fault", SoapNamespace)
                writer.WriteElementString("faultcode", "soap:Client")
                writer.WriteElementString("faultstring", "Sign-in refused: unknown provider or wrong password")
                writer.WriteEndElement()
            End If
            writer.WriteEndElement()
            writer.WriteEndElement()
        End Using
        context.Response.Close()
    End Sub

    ''' <summary>
    ''' The request and reply mappings of one operation, built from CU_WebAPI's method the way
    ''' the client builds them: wrapped literal members in the operation's namespaces.
    ''' </summary>
    Private Function SerializersOf(method As MethodInfo) As XmlSerializer()
        If Not serializers.ContainsKey(method.Name) Then
            Dim binding As Web.Services.WebServiceBindingAttribute = GetType(CU_WebAPI).GetCustomAttribute(Of Web.Services.WebServiceBindingAttribute)()
            Dim soap As Web.Services.Protocols.SoapDocumentMethodAttribute = method.GetCustomAttribute(Of Web.Services.Protocols.SoapDocumentMethodAttribute)()
            Dim inputs As XmlReflectionMember() = method.GetParameters().Select(Function(p) New XmlReflectionMember With {.MemberName = p.Name, .MemberType = p.ParameterType, .XmlAttributes = New XmlAttributes(p)}).ToArray()
            Dim output As New XmlReflectionMember With {.MemberName = method.Name & "Result", .MemberType = method.ReturnType, .XmlAttributes = New XmlAttributes(method.ReturnTypeCustomAttributes)}
            ' One importer a mapping: Mono's serializer fails on two mappings of one importer that share a type.
            Dim importer As Func(Of XmlReflectionImporter) = Function()
                                                              Dim fresh As New XmlReflectionImporter(binding.Namespace)
                                                              fresh.IncludeTypes(GetType(CU_WebAPI))
                                                              Return fresh
                                                          End Function
            serializers(method.Name) = {
                XmlSerializer.FromMappings({importer().ImportMembersMapping(method.Name, soap.RequestNamespace, inputs, True)})(0),
                XmlSerializer.FromMappings({importer().ImportMembersMapping(method.Name & "Response", soap.ResponseNamespace, {output}, True)})(0)}
        End If
        Return serializers(method.Name)
    End Function

    Private Function Reply(method As MethodInfo, p As Dictionary(Of String, Object)) As Object
        Select Case method.Name
            Case "CU_Add_Voucher", "CU_Add_Voucher_PIN"
                Return Vouchers.Load(p("CardID"), p("Value"))
            Case "CU_Check_Balance_Virtual"
                Return Vouchers.Balance(p("CardID"))
            Case "CU_Consume_Voucher", "CU_Consume_Voucher_PIN", "CU_Consume_Voucher_Terminalgroup"
                Return Vouchers.Consume(p("CardID"), p("Value"))
            Case "CU_Consume_Voucher_TerminalGroup_Extended"
                Return Vouchers.Consume(p("r"))
            Case "CU_AuthorizeVoucher_Refactored"
                Return Vouchers.Authorize(p("cardIdStr"), p("amountEuroToAuthorize"), p("transactionIdStr"), p("terminalGroupIdStr"), p("authorizeNonSufficientFunds"))
            Case "CU_PayVoucherDt"
                Return Vouchers.PayAuthorized(p("amountToPay"), p("transactionID"))
            Case "CU_PayVoucher_Offline"
                Return Vouchers.PayOffline(p("amountToPay"), p("transactionID"), p("cardId"))
            Case "CU_PayAuthorizedVoucherReversal"
                Return Vouchers.Reverse(Nothing, p("transactionIdStr"))
            Case "CU_PayAuthorizedVoucherReversalPartial"
                Return Vouchers.Reverse(p("amountEuroToRefund"), p("transactionIdStr"))
        End Select
        If method.ReturnType.IsArray Then Return Array.CreateInstance(method.ReturnType.GetElementType(), 0)
        If method.ReturnType Is GetType(String) Then Return ""
        Return Activator.CreateInstance(method.ReturnType)
    End Function

    ''' <summary>
    ''' A parameter for the console line: a request object shows its filled members.
    ''' </summary>
    Private Function Describe(value As Object) As String
        If TypeOf value Is Array Then Return String.Join(",", CType(value, Array).Cast(Of Object)())
        If value Is Nothing OrElse Not value.GetType().IsClass OrElse value.GetType().Namespace <> GetType(CU_WebAPI).Namespace Then Return Convert.ToString(value)
        Return value.GetType().Name & "{" & String.Join(" ", value.GetType().GetProperties().Where(Function(m) m.GetValue(value) IsNot Nothing).Select(Function(m) m.Name & "=" & Describe(m.GetValue(value)))) & "}"
    End Function

End Module
