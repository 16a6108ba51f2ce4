' What the payment program does with the loyalty web service, against the address in
' CU_WebAPI's setting. Usage: mono Example.exe PROVIDER PASSWORD CARD AMOUNT_CENT
Module Program

    Sub Main(args As String())
        Dim card As String = args(2)
        ' AMOUNT_CENT is whole cents, and a value that CInt cannot convert throws before any call
        ' is made.
        Dim amount As Integer = CInt(args(3))
        Dim service As New CU_WebAPI()
        service.AuthSoapHd3Value = New AuthSoapHd3 With {.provider = args(0), .password = args(1)}
        Console.WriteLine("Service: " & service.Url)

        Dim loaded As CU_Add_Amount = service.CU_Add_Voucher(card, "T1", amount, "EUR", "G1", "EUR", "Example load", "")
        Console.WriteLine("Load {0}: {1}, balance {2}", amount, loaded.Status, loaded.Amount)
        Dim balance As CU_Kontostand = service.CU_Check_Balance_Virtual(card)
        Console.WriteLine("Balance: {0}, points {1}, last change {2}", balance.amount, balance.points, balance.lastchange)

        Dim consumed As CU_Consume = service.CU_Consume_Voucher(card, "T1", amount \ 4, "EUR", "Consume", "")
        Console.WriteLine("Redeem {0}: {1}, consumed {2}, balance {3}", amount \ 4, consumed.status, consumed.receipt, consumed.message)
        consumed = service.CU_Consume_Voucher(card, "T1", amount, "EUR", "Consume", "")
        Console.WriteLine("Redeem {0}: {1} {2}", amount, consumed.status, consumed.error)

        Dim transaction As String = "TX" & Now.Ticks
        ' amount / 400D turns cents into euros and takes a quarter of them: 1000 cents authorizes
        ' 2.50 euros.
        Dim authorized As CU_Authorize_Voucher_Refactored = service.CU_AuthorizeVoucher_Refactored(card, amount / 400D, "", "G1", "T1", transaction, "", False)
        Console.WriteLine("Authorize {0}: {1}, authorized {2}, available {3}", transaction, authorized.status, authorized.authorizedAmount, authorized.availBalance)
        ' Paying the whole authorized amount under the same transaction id spends the entire hold.
        Dim paid As CU_Pay_Voucher = service.CU_PayVoucherDt(authorized.authorizedAmount, transaction, "", Nothing, Now)
        Console.WriteLine("Pay: {0}, amount {1}, balance {2}", paid.Status, paid.Amount, paid.Balance)
        ' The reversal finds its payment only by transaction id, so it must use the id that the
        ' authorization and the payment used.
        Dim reversed As CU_Pay_Authorized_Voucher_Reversal = service.CU_PayAuthorizedVoucherReversal(paid.Amount, transaction, "", Now)
        Console.WriteLine("Reverse: {0}, refunded {1}, balance {2}", reversed.Status, reversed.AmountEuroRefunded, reversed.BalanceEuroNew)

        Dim terminals As CU_Terminal_Configuration() = service.CU_Get_Terminal_Configuration("T1")
        Console.WriteLine("Terminal configurations: " & terminals.Length)
    End Sub

End Module
