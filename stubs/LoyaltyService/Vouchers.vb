' Part of the loyalty web service stand-in (see Program.vb): the voucher book. One balance per
' card in cents, held in memory while the stand-in runs, and the authorizations and payments made
' against it. An authorization holds its amount off the balance until it is paid or reversed.
' Integer figures are cents, Decimal figures are euros.
Module Vouchers

    Private Class Transaction
        Public CardID As String
        Public Held As Integer
        Public Paid As Integer
    End Class

    Private ReadOnly balances As New Dictionary(Of String, Integer)
    Private ReadOnly lastChanges As New Dictionary(Of String, Date)
    Private ReadOnly transactions As New Dictionary(Of String, Transaction)

    Private Function BalanceOf(cardID As String) As Integer
        Return If(balances.ContainsKey(cardID), balances(cardID), 0)
    End Function

    Private Sub Change(cardID As String, cents As Integer)
        balances(cardID) = BalanceOf(cardID) + cents
        lastChanges(cardID) = Now
    End Sub

    ''' <summary>
    ''' Takes cents off a card; False, with nothing taken, when the card holds less.
    ''' </summary>
    Private Function Take(cardID As String, cents As Integer) As Boolean
        If cents > BalanceOf(cardID) Then Return False
        Change(cardID, -cents)
        Return True
    End Function

    Private Function Cents(euros As Decimal) As Integer
        Return CInt(euros * 100)
    End Function

    Private Function Euros(cents As Integer) As Decimal
        Return cents / 100D
    End Function

    Public Function Load(cardID As String, value As Integer) As CU_Add_Amount
        Change(cardID, value)
        Return New CU_Add_Amount With {.Status = "OK", .Amount = CStr(BalanceOf(cardID)), .message = value & " loaded", .Date = Now.ToString("s")}
    End Function

    Public Function Balance(cardID As String) As CU_Kontostand
        Return New CU_Kontostand With {.amount = CStr(BalanceOf(cardID)), .points = "0", .lastchange = If(lastChanges.ContainsKey(cardID), lastChanges(cardID).ToString("s"), "")}
    End Function

    Public Function Consume(cardID As String, value As Integer) As CU_Consume
        If Not Take(cardID, value) Then Return New CU_Consume With {.status = "ERROR", .error = "Insufficient balance: " & BalanceOf(cardID)}
        Return New CU_Consume With {.status = "OK", .Date = Now.ToString("s"), .receipt = CStr(value), .message = CStr(BalanceOf(cardID))}
    End Function

    Public Function Consume(r As CU_Consume_VoucherRequest) As CU_Consume_Voucher_Response
        Dim reply As New CU_Consume_Voucher_Response With {.RequestID = r.RequestId, .TransactionId = r.TransactionID, .DateTime = Now}
        If Not Take(r.CardID, r.AmountCent) Then
            reply.Status = "ERROR"
            reply.Error = "Insufficient balance: " & BalanceOf(r.CardID)
        Else
            reply.Status = "OK"
            reply.ConsumedAmountCent = r.AmountCent
            reply.Message = CStr(BalanceOf(r.CardID))
        End If
        Return reply
    End Function

    Public Function Authorize(cardID As String, amount As Decimal, transactionID As String, terminalGroup As String, authorizeNonSufficientFunds As Boolean) As CU_Authorize_Voucher_Refactored
        Dim held As Integer = Cents(amount)
        If authorizeNonSufficientFunds Then held = Math.Min(held, BalanceOf(cardID))
        If Not Take(cardID, held) Then Return New CU_Authorize_Voucher_Refactored With {.CardID = cardID, .transactionID = transactionID, .status = "ERROR", .error = "Insufficient balance", .availBalance = Euros(BalanceOf(cardID))}
        transactions(transactionID) = New Transaction With {.CardID = cardID, .Held = held}
        Return New CU_Authorize_Voucher_Refactored With {.CardID = cardID, .transactionID = transactionID, .terminalGroup = terminalGroup, .currency = "EUR", .transactionDate = Now, .authorizedAmount = Euros(held), .availBalance = Euros(BalanceOf(cardID)), .status = "OK"}
    End Function

    ''' <summary>
    ''' Pays up to the authorized amount; what was held beyond it goes back to the card.
    ''' </summary>
    Public Function PayAuthorized(amount As Decimal, transactionID As String) As CU_Pay_Voucher
        If Not transactions.ContainsKey(transactionID) Then Return New CU_Pay_Voucher With {.TransactionID = transactionID, .Status = "ERROR", .Error = "Unknown transaction"}
        Dim t As Transaction = transactions(transactionID)
        Dim paid As Integer = Cents(amount)
        If paid > t.Held Then Return New CU_Pay_Voucher With {.TransactionID = transactionID, .Status = "ERROR", .Error = "More than authorized: " & Euros(t.Held), .Balance = Euros(BalanceOf(t.CardID))}
        Change(t.CardID, t.Held - paid)
        t.Paid += paid
        t.Held = 0
        Return New CU_Pay_Voucher With {.TransactionID = transactionID, .Status = "OK", .Amount = amount, .Balance = Euros(BalanceOf(t.CardID))}
    End Function

    Public Function PayOffline(amount As Decimal, transactionID As String, cardID As String) As CU_Pay_Voucher
        If Not Take(cardID, Cents(amount)) Then Return New CU_Pay_Voucher With {.TransactionID = transactionID, .Status = "ERROR", .Error = "Insufficient balance", .Balance = Euros(BalanceOf(cardID))}
        transactions(transactionID) = New Transaction With {.CardID = cardID, .Paid = Cents(amount)}
        Return New CU_Pay_Voucher With {.TransactionID = transactionID, .Status = "OK", .Amount = amount, .Balance = Euros(BalanceOf(cardID))}
    End Function

    ''' <summary>
    ''' Gives back what a transaction paid and still holds, or with an amount only that much of
    ''' what it paid.
    ''' </summary>
    Public Function Reverse(amount As Decimal?, transactionID As String) As CU_Pay_Authorized_Voucher_Reversal
        If Not transactions.ContainsKey(transactionID) Then Return New CU_Pay_Authorized_Voucher_Reversal With {.TransactionId = transactionID, .Status = "ERROR", .Error = "Unknown transaction"}
        Dim t As Transaction = transactions(transactionID)
        Dim refund As Integer = If(amount.HasValue, Cents(amount.Value), t.Paid + t.Held)
        If amount.HasValue AndAlso refund > t.Paid Then Return New CU_Pay_Authorized_Voucher_Reversal With {.TransactionId = transactionID, .Status = "ERROR", .Error = "More than paid: " & Euros(t.Paid), .BalanceEuroNew = Euros(BalanceOf(t.CardID))}
        Change(t.CardID, refund)
        If amount.HasValue Then
            t.Paid -= refund
        Else
            t.Paid = 0
            t.Held = 0
        End If
        Return New CU_Pay_Authorized_Voucher_Reversal With {.TransactionId = transactionID, .Status = "OK", .AmountEuroRefunded = Euros(refund), .BalanceEuroNew = Euros(BalanceOf(t.CardID))}
    End Function

End Module
