Public Class LoyaltyServiceFixture
    Inherits StandIn

    Public Const Port As Integer = 8741

    Public Sub New()
        MyBase.New("LoyaltyService.exe", "tester secret " & Port)
    End Sub

    ''' <summary>
    ''' Whether the stand-in printed such a line of a request it received.
    ''' </summary>
    Public Function Received(line As Func(Of String, Boolean)) As Boolean
        Return SpinWait.SpinUntil(Function() Output.Any(line), 10000)
    End Function

    Public Function Client(Optional password As String = "secret") As CU_WebAPI
        ' Each call builds a new proxy, so a test that clears or changes its header touches only
        ' its own client.
        Return New CU_WebAPI With {.Url = "http://localhost:" & Port & "/CU_WebAPI.asmx", .AuthSoapHd3Value = New AuthSoapHd3 With {.provider = "tester", .password = password}}
    End Function

End Class

Public Class WebApiTests
    Implements IClassFixture(Of LoyaltyServiceFixture)

    Private ReadOnly fixture As LoyaltyServiceFixture
    Private ReadOnly service As CU_WebAPI
    ''' <summary>
    ''' xUnit makes a new instance per test, so each test gets a fresh Guid and a card that no other
    ''' test on the shared service has touched.
    ''' </summary>
    Private ReadOnly card As String = "CARD-" & Guid.NewGuid().ToString("N")

    Public Sub New(fixture As LoyaltyServiceFixture)
        Me.fixture = fixture
        service = fixture.Client()
    End Sub

    ''' <summary>
    ''' Hands start a callback that stores the event args and sets the event, then waits on it,
    ''' because the Completed handler can run after start has already returned.
    ''' </summary>
    Private Function Completion(Of T As ComponentModel.AsyncCompletedEventArgs)(start As Action(Of Action(Of T))) As T
        Dim result As T = Nothing
        Dim done As New ManualResetEventSlim()
        start(Sub(e)
                  result = e
                  done.Set()
              End Sub)
        ' On a timeout the assertion fails here, so callers never see the Nothing that result
        ' starts with.
        Assert.True(done.Wait(30000), "no Completed event")
        Return result
    End Function

    <Fact>
    Public Sub NewTakesItsAddressFromTheSettingAndFollowsTheLocalEndpointRule()
        Dim fresh As New CU_WebAPI()
        ' A proxy built without the fixture points at port 8731, not Port, and starts with default
        ' credentials on.
        Assert.Equal("http://localhost:8731/CU_WebAPI.asmx", fresh.Url)
        Assert.True(fresh.UseDefaultCredentials)
        ' Port 80 is below 1024, so not local: the automatic choice is taken back, and not
        ' made again on a return to a local address.
        fresh.Url = "http://localhost:80/CU_WebAPI.asmx"
        Assert.False(fresh.UseDefaultCredentials)
        fresh.Url = "http://localhost:8731/CU_WebAPI.asmx"
        Assert.False(fresh.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub AnExplicitCredentialChoiceOutlivesAMoveToAnotherAddress()
        ' Here the choice is made explicitly in the initializer before Url changes, and it holds
        ' even for a non-local .invalid host, which never resolves.
        Dim fresh As New CU_WebAPI With {.UseDefaultCredentials = True}
        fresh.Url = "http://loyalty.invalid/CU_WebAPI.asmx"
        Assert.True(fresh.UseDefaultCredentials)
    End Sub

    <Fact>
    Public Sub ARefusedSignInComesBackAsASoapException()
        Assert.ThrowsAny(Of SoapException)(Function() fixture.Client("wrong").CU_Check_Balance_Virtual(card))
        ' Clearing the header on this test's own client sends the call with no sign-in at all.
        service.AuthSoapHd3Value = Nothing
        Assert.ThrowsAny(Of SoapException)(Function() service.CU_Check_Balance_Virtual(card))
    End Sub

    <Fact>
    Public Sub LoadedValueShowsInTheBalance()
        ' Amount is the card's running balance, not the amount added: 2500, then 2500 + 500 =
        ' 3000.
        Assert.Equal("2500", service.CU_Add_Voucher(card, "T1", 2500, "EUR", "G1", "EUR", "load", "").Amount)
        Assert.Equal("3000", service.CU_Add_Voucher_PIN(card, "T1", 500, "EUR", "G1", "EUR", "load", "", "1234").Amount)
        Dim balance As CU_Kontostand = service.CU_Check_Balance_Virtual(card)
        Assert.Equal("3000", balance.amount)
        Assert.NotEmpty(balance.lastchange)
    End Sub

    <Fact>
    Public Sub RedeemingTakesValueOffAndMoreThanTheCardHoldsIsRefused()
        service.CU_Add_Voucher(card, "T1", 1000, "EUR", "G1", "EUR", "", "")
        ' message carries the balance left: 1000 − 400 = 600, then 500, then 400.
        Assert.Equal("600", service.CU_Consume_Voucher(card, "T1", 400, "EUR", "Consume", "").message)
        Assert.Equal("500", service.CU_Consume_Voucher_PIN(card, "T1", 100, "EUR", "Consume", "", "1234").message)
        Assert.Equal("400", service.CU_Consume_Voucher_Terminalgroup(card, "T1", 100, "EUR", "Consume", "", "1234", "G1").message)
        ' Asking for 401 when 400 is left comes back as status "ERROR" rather than an exception,
        ' and the balance stays at 400.
        Assert.Equal("ERROR", service.CU_Consume_Voucher(card, "T1", 401, "EUR", "Consume", "").status)

        Dim request As New CU_Consume_VoucherRequest With {.CardID = card, .AmountCent = 400, .TransactionID = "TX-EXT"}
        Dim reply As CU_Consume_Voucher_Response = service.CU_Consume_Voucher_TerminalGroup_Extended(request)
        ' The extended call takes all 400 that remain, so the next 1 cent is refused and the
        ' balance reads "0".
        Assert.Equal(400, reply.ConsumedAmountCent)
        Assert.Equal("TX-EXT", reply.TransactionId)
        request.AmountCent = 1
        Assert.Equal("ERROR", service.CU_Consume_Voucher_TerminalGroup_Extended(request).Status)
        Assert.Equal("0", service.CU_Check_Balance_Virtual(card).amount)
    End Sub

    <Fact>
    Public Sub AnAuthorizedPaymentIsPaidAndReversed()
        service.CU_Add_Voucher(card, "T1", 5000, "EUR", "G1", "EUR", "", "")
        Dim transaction As String = "TX-" & card
        Dim authorized As CU_Authorize_Voucher_Refactored = service.CU_AuthorizeVoucher_Refactored(card, 20.5D, "", "G1", "T1", transaction, "", False)
        Assert.Equal(20.5D, authorized.authorizedAmount)
        ' The 5000 loaded reads as 50 in these calls, so holding 20.5 leaves 50 − 20.5 = 29.5
        ' available.
        Assert.Equal(29.5D, authorized.availBalance)
        Dim paid As CU_Pay_Voucher = service.CU_PayVoucherDt(20D, transaction, "", Nothing, Now)
        ' Paying 20 of the 20.5 held leaves 50 − 20 = 30.
        Assert.Equal(30D, paid.Balance)
        Assert.Equal(5D, service.CU_PayAuthorizedVoucherReversalPartial(5D, transaction, "", Now).AmountEuroRefunded)
        ' With amount 0 the full reversal refunds what the partial one left, 20 − 5 = 15, and
        ' restores the balance to 50.
        Dim reversed As CU_Pay_Authorized_Voucher_Reversal = service.CU_PayAuthorizedVoucherReversal(0D, transaction, "", Now)
        Assert.Equal(15D, reversed.AmountEuroRefunded)
        Assert.Equal(50D, reversed.BalanceEuroNew)
        ' Offline payment checks against the restored 50, so 50.01 is refused and 10 leaves 40.
        Assert.Equal("ERROR", service.CU_PayVoucher_Offline(50.01D, transaction & "-OFF", "", Nothing, Now, card, "T1", "G1").Status)
        Assert.Equal(40D, service.CU_PayVoucher_Offline(10D, transaction & "-OFF", "", Nothing, Now, card, "T1", "G1").Balance)
    End Sub

    <Fact>
    Public Sub SetUpDataComesBackTyped()
        Assert.Empty(service.CU_Get_Terminal_Configuration("T1"))
        Assert.IsType(Of CU_Company_Name)(service.CU_Company_Name_TID(True, "T1", "Kasse", CU_Encoding.UTF8))
    End Sub

    <Fact>
    Public Sub APrintAtHomeRequestSubclassReachesTheServiceWithItsFields()
        Dim request As New CU_PrintAtHomeDynamicRequest With {.CouponId = "CP-" & card, .PDFperPost = True}
        Assert.IsType(Of CU_PrintAtHomeResponse)(service.CU_WebShopPrintAtHomeDynamic(request, {"p1"}))
        ' The printed line names the subclass and its CouponId, which shows the derived type's own
        ' fields reached the service.
        Assert.True(fixture.Received(Function(line) line.StartsWith("CU_WebShopPrintAtHomeDynamic request=CU_PrintAtHomeDynamicRequest{") AndAlso line.Contains("CouponId=CP-" & card)))
    End Sub

    ''' <summary>
    ''' A value for a parameter: the card for a String, a request with the card in its String members.
    ''' </summary>
    Private Function Filled(type As Type) As Object
        If type Is GetType(String) Then Return card
        ' Arrays get Nothing. Any other type needs a parameterless constructor, and only its
        ' String properties are set, so value types come back as their defaults.
        If type.IsArray Then Return Nothing
        Dim value As Object = Activator.CreateInstance(type)
        For Each member As PropertyInfo In type.GetProperties().Where(Function(m) m.PropertyType Is GetType(String))
            member.SetValue(value, card)
        Next
        Return value
    End Function

    <Fact>
    Public Sub EveryOperationSendsItsRequestAndGetsItsTypedReply()
        Dim operations As List(Of MethodInfo) = GetType(CU_WebAPI).GetMethods().Where(Function(m) m.IsDefined(GetType(SoapDocumentMethodAttribute))).ToList()
        ' The count covers every method marked as a SOAP document operation, so adding or removing
        ' one fails here.
        Assert.Equal(94, operations.Count)
        For Each operation As MethodInfo In operations
            Dim arguments As Object() = operation.GetParameters().Select(Function(p) Filled(p.ParameterType)).ToArray()
            Assert.IsAssignableFrom(operation.ReturnType, operation.Invoke(service, arguments))
            ' With no String parameter, sent is "" and Contains always passes, so only the
            ' operation-name prefix is checked.
            Dim sent As String = If(operation.GetParameters().Any(Function(p) p.ParameterType Is GetType(String)), card, "")
            Assert.True(fixture.Received(Function(line) line.StartsWith(operation.Name & " ") AndAlso line.Contains(sent)), operation.Name)
        Next
    End Sub

    <Fact>
    Public Sub ABackgroundCallRaisesItsCompletedEventWithTheTypedResult()
        service.CU_Add_Voucher(card, "T1", 700, "EUR", "G1", "EUR", "", "")
        Dim e As CU_Check_Balance_VirtualCompletedEventArgs = Completion(Of CU_Check_Balance_VirtualCompletedEventArgs)(
            Sub(finish)
                ' The handler is attached before the Async call starts, so the event cannot fire
                ' before anyone listens.
                AddHandler service.CU_Check_Balance_VirtualCompleted, Sub(sender, args) finish(args)
                service.CU_Check_Balance_VirtualAsync(card)
            End Sub)
        Assert.Equal("700", e.Result.amount)
    End Sub

    <Fact>
    Public Sub AFailedBackgroundCallThrowsFromResultWithTheCauseInError()
        Dim refused As CU_WebAPI = fixture.Client("wrong")
        Dim e As CU_Add_VoucherCompletedEventArgs = Completion(Of CU_Add_VoucherCompletedEventArgs)(
            Sub(finish)
                AddHandler refused.CU_Add_VoucherCompleted, Sub(sender, args) finish(args)
                refused.CU_Add_VoucherAsync(card, "T1", 100, "EUR", "G1", "EUR", "", "")
            End Sub)
        Assert.IsAssignableFrom(Of SoapException)(e.Error)
        ' Result rethrows the stored failure wrapped in a TargetInvocationException, while Error
        ' holds the SoapException itself.
        Assert.Throws(Of TargetInvocationException)(Function() e.Result)
    End Sub

    <Fact>
    Public Sub CancelAsyncCancelsThePendingCallOfItsUserState()
        Dim state As New Object()
        Dim e As CU_HeartbeatCompletedEventArgs = Completion(Of CU_HeartbeatCompletedEventArgs)(
            Sub(finish)
                AddHandler service.CU_HeartbeatCompleted, Sub(sender, args) finish(args)
                service.CU_HeartbeatAsync(state)
                ' Cancelling right after the start, with the same state object, marks that pending
                ' call as cancelled.
                service.CancelAsync(state)
            End Sub)
        Assert.True(e.Cancelled)
        Assert.Same(state, e.UserState)
        ' Reading Result of a cancelled call throws InvalidOperationException instead of returning
        ' a value.
        Assert.Throws(Of InvalidOperationException)(Function() e.Result)
    End Sub

End Class
