' Calls a remote SOAP service for voucher authorization and reversal, coupon redemption, merchant
' limits, transaction listings and user login and profile changes. Each operation has a blocking
' method that hands its arguments to the base class's Invoke and casts the first returned value,
' plus two Async overloads that start the call through InvokeAsync. When an async call finishes,
' the base class calls a private On...OperationCompleted callback, which wraps the
' InvokeCompletedEventArgs in an operation-specific args object and raises that operation's
' Completed event. Each operation keeps its callback delegate in one field, created on the first
' async call and reused after that. Every attributed method here declares the SOAP header held in
' the AuthSoapHd3Value member, so that member should be set before any call.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Convenience overload that passes Nothing as userState, so the call cannot be told apart from
    ''' other outstanding calls of this instance by its state object, for example when passing a
    ''' state to CancelAsync.
    ''' </summary>
    Public Overloads Sub CU_PayAuthorizedVoucherReversalAsync(ByVal amountEuroToRefund As Decimal, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal dtTx As Date)
        Me.CU_PayAuthorizedVoucherReversalAsync(amountEuroToRefund, transactionIdStr, encryptedStr, dtTx, Nothing)
    End Sub
    
    ''' <summary>
    ''' The string passed to InvokeAsync must name a method of this class that carries the SOAP
    ''' attributes, because the base class finds the operation's action, namespaces and header by
    ''' that name; renaming either side breaks the call at run time.
    ''' </summary>
    Public Overloads Sub CU_PayAuthorizedVoucherReversalAsync(ByVal amountEuroToRefund As Decimal, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal dtTx As Date, ByVal userState As Object)
        ' The completion delegate is built only once per instance and stored in a field, so all
        ' later reversal calls reuse the same callback instead of allocating a new one.
        If (Me.CU_PayAuthorizedVoucherReversalOperationCompleted Is Nothing) Then
            Me.CU_PayAuthorizedVoucherReversalOperationCompleted = AddressOf Me.OnCU_PayAuthorizedVoucherReversalOperationCompleted
        End If
        ' The object array must list the arguments in the same order as the attributed method's
        ' parameters, because the serializer pairs them by position: amount first, then
        ' transaction id, the encrypted string and the date.
        Me.InvokeAsync("CU_PayAuthorizedVoucherReversal", New Object() {amountEuroToRefund, transactionIdStr, encryptedStr, dtTx}, Me.CU_PayAuthorizedVoucherReversalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the base class's completion notice; arg is always the InvokeCompletedEventArgs
    ''' built by InvokeAsync, which is why the cast on the next lines is unchecked.
    ''' </summary>
    Private Sub OnCU_PayAuthorizedVoucherReversalOperationCompleted(ByVal arg As Object)
        ' Checks the event's backing field so that no args object is built when nobody has
        ' subscribed; the callback then does nothing at all.
        If (Not (Me.CU_PayAuthorizedVoucherReversalCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are copied straight across, so a subscriber
            ' sees a server fault or transport error through the args' Error rather than as an
            ' exception thrown here.
            RaiseEvent CU_PayAuthorizedVoucherReversalCompleted(Me, New CU_PayAuthorizedVoucherReversalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Under document/literal wrapped style the parameters become child elements of a wrapper
    ''' element named after the operation, and each element takes its parameter's name; renaming
    ''' amountEuroToRefund, for instance, changes the XML the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_PayAuthorizedVoucherReversalPartial", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PayAuthorizedVoucherReversalPartial(ByVal amountEuroToRefund As Decimal, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal dtTx As Date) As CU_Pay_Authorized_Voucher_Reversal
        ' Invoke blocks until the response arrives and throws on a SOAP fault or a network
        ' failure, so no result is returned in those cases.
        Dim results() As Object = Me.Invoke("CU_PayAuthorizedVoucherReversalPartial", New Object() {amountEuroToRefund, transactionIdStr, encryptedStr, dtTx})
        ' Element zero of the results array is the operation's return value; if the response
        ' carries no such element it is Nothing, and so is the value returned.
        Return CType(results(0),CU_Pay_Authorized_Voucher_Reversal)
    End Function
    
    ''' <summary>
    ''' Same shape as the other reversal overload: forwards with a Nothing userState to the
    ''' five-argument version below.
    ''' </summary>
    Public Overloads Sub CU_PayAuthorizedVoucherReversalPartialAsync(ByVal amountEuroToRefund As Decimal, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal dtTx As Date)
        Me.CU_PayAuthorizedVoucherReversalPartialAsync(amountEuroToRefund, transactionIdStr, encryptedStr, dtTx, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the partial reversal without blocking; the outcome arrives only through the
    ''' CU_PayAuthorizedVoucherReversalPartialCompleted event.
    ''' </summary>
    Public Overloads Sub CU_PayAuthorizedVoucherReversalPartialAsync(ByVal amountEuroToRefund As Decimal, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal dtTx As Date, ByVal userState As Object)
        If (Me.CU_PayAuthorizedVoucherReversalPartialOperationCompleted Is Nothing) Then
            Me.CU_PayAuthorizedVoucherReversalPartialOperationCompleted = AddressOf Me.OnCU_PayAuthorizedVoucherReversalPartialOperationCompleted
        End If
        ' Uses the same operation name and argument order as the blocking
        ' CU_PayAuthorizedVoucherReversalPartial above, so both paths send identical requests.
        Me.InvokeAsync("CU_PayAuthorizedVoucherReversalPartial", New Object() {amountEuroToRefund, transactionIdStr, encryptedStr, dtTx}, Me.CU_PayAuthorizedVoucherReversalPartialOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the partial reversal completes and forwards the outcome to subscribers of the
    ''' partial-reversal event only.
    ''' </summary>
    Private Sub OnCU_PayAuthorizedVoucherReversalPartialOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_PayAuthorizedVoucherReversalPartialCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_PayAuthorizedVoucherReversalPartialCompleted(Me, New CU_PayAuthorizedVoucherReversalPartialCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The Decimal amount is sent as an XML decimal and the Boolean authorizeNonSufficientFunds as
    ''' an XML boolean; strings such as PIN and Encryption go out as given, with no change made on
    ''' the client side.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_AuthorizeVoucher", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_AuthorizeVoucher(ByVal CardID As String, ByVal amountToAuthorize As Decimal, ByVal PIN As String, ByVal Terminalgroup As String, ByVal TerminalID As String, ByVal TransactionID As String, ByVal Encryption As String, ByVal authorizeNonSufficientFunds As Boolean) As CU_Authorize_Voucher
        ' Eight arguments are packed here in the same order as the signature: card, amount, PIN,
        ' terminal group, terminal, transaction, encryption and the flag.
        Dim results() As Object = Me.Invoke("CU_AuthorizeVoucher", New Object() {CardID, amountToAuthorize, PIN, Terminalgroup, TerminalID, TransactionID, Encryption, authorizeNonSufficientFunds})
        ' The cast needs the response element to deserialize as CU_Authorize_Voucher; a Nothing
        ' result passes through the cast unchanged.
        Return CType(results(0),CU_Authorize_Voucher)
    End Function
    
    ''' <summary>
    ''' Forwards to the nine-argument overload with no user state.
    ''' </summary>
    Public Overloads Sub CU_AuthorizeVoucherAsync(ByVal CardID As String, ByVal amountToAuthorize As Decimal, ByVal PIN As String, ByVal Terminalgroup As String, ByVal TerminalID As String, ByVal TransactionID As String, ByVal Encryption As String, ByVal authorizeNonSufficientFunds As Boolean)
        Me.CU_AuthorizeVoucherAsync(CardID, amountToAuthorize, PIN, Terminalgroup, TerminalID, TransactionID, Encryption, authorizeNonSufficientFunds, Nothing)
    End Sub
    
    ''' <summary>
    ''' The delegate field checked here belongs only to CU_AuthorizeVoucher, so async calls to other
    ''' operations never reach this operation's callback.
    ''' </summary>
    Public Overloads Sub CU_AuthorizeVoucherAsync(ByVal CardID As String, ByVal amountToAuthorize As Decimal, ByVal PIN As String, ByVal Terminalgroup As String, ByVal TerminalID As String, ByVal TransactionID As String, ByVal Encryption As String, ByVal authorizeNonSufficientFunds As Boolean, ByVal userState As Object)
        If (Me.CU_AuthorizeVoucherOperationCompleted Is Nothing) Then
            Me.CU_AuthorizeVoucherOperationCompleted = AddressOf Me.OnCU_AuthorizeVoucherOperationCompleted
        End If
        ' The argument list mirrors the blocking call exactly; if a parameter is added to
        ' CU_AuthorizeVoucher it must also be added here and in both Async signatures.
        Me.InvokeAsync("CU_AuthorizeVoucher", New Object() {CardID, amountToAuthorize, PIN, Terminalgroup, TerminalID, TransactionID, Encryption, authorizeNonSufficientFunds}, Me.CU_AuthorizeVoucherOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the generic completion data into a CU_AuthorizeVoucherCompletedEventArgs and raises
    ''' the matching event, passing Me as sender.
    ''' </summary>
    Private Sub OnCU_AuthorizeVoucherOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_AuthorizeVoucherCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_AuthorizeVoucherCompleted(Me, New CU_AuthorizeVoucherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Parameter names differ in case from CU_AuthorizeVoucher (CardId rather than CardID), and
    ''' because element names come from parameter names, the two operations send differently cased
    ''' XML elements.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_AuthorizeVoucher_Products", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_AuthorizeVoucher_Products(ByVal CardId As String, ByVal AmountEuroToAuthorize As Decimal, ByVal Pin As String, ByVal Terminalgroup As String, ByVal TerminalId As String, ByVal TransactionId As String, ByVal Encryption As String, ByVal AuthorizeNonSufficientFunds As Boolean) As CU_Authorize_Voucher_Products
        ' Apart from the operation name and the return type, the request is built the same way as
        ' CU_AuthorizeVoucher, with eight arguments in signature order.
        Dim results() As Object = Me.Invoke("CU_AuthorizeVoucher_Products", New Object() {CardId, AmountEuroToAuthorize, Pin, Terminalgroup, TerminalId, TransactionId, Encryption, AuthorizeNonSufficientFunds})
        Return CType(results(0),CU_Authorize_Voucher_Products)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CU_AuthorizeVoucher_ProductsAsync(ByVal CardId As String, ByVal AmountEuroToAuthorize As Decimal, ByVal Pin As String, ByVal Terminalgroup As String, ByVal TerminalId As String, ByVal TransactionId As String, ByVal Encryption As String, ByVal AuthorizeNonSufficientFunds As Boolean)
        Me.CU_AuthorizeVoucher_ProductsAsync(CardId, AmountEuroToAuthorize, Pin, Terminalgroup, TerminalId, TransactionId, Encryption, AuthorizeNonSufficientFunds, Nothing)
    End Sub
    
    ''' <summary>
    ''' The lazily set CU_AuthorizeVoucher_ProductsOperationCompleted field keeps a single callback
    ''' for every async products authorization made on this instance.
    ''' </summary>
    Public Overloads Sub CU_AuthorizeVoucher_ProductsAsync(ByVal CardId As String, ByVal AmountEuroToAuthorize As Decimal, ByVal Pin As String, ByVal Terminalgroup As String, ByVal TerminalId As String, ByVal TransactionId As String, ByVal Encryption As String, ByVal AuthorizeNonSufficientFunds As Boolean, ByVal userState As Object)
        If (Me.CU_AuthorizeVoucher_ProductsOperationCompleted Is Nothing) Then
            Me.CU_AuthorizeVoucher_ProductsOperationCompleted = AddressOf Me.OnCU_AuthorizeVoucher_ProductsOperationCompleted
        End If
        ' The operation name here is matched against the method CU_AuthorizeVoucher_Products for
        ' its SOAP action and namespaces.
        Me.InvokeAsync("CU_AuthorizeVoucher_Products", New Object() {CardId, AmountEuroToAuthorize, Pin, Terminalgroup, TerminalId, TransactionId, Encryption, AuthorizeNonSufficientFunds}, Me.CU_AuthorizeVoucher_ProductsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_AuthorizeVoucher_ProductsCompleted only when it has subscribers; otherwise the
    ''' finished call's result is dropped.
    ''' </summary>
    Private Sub OnCU_AuthorizeVoucher_ProductsOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_AuthorizeVoucher_ProductsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_AuthorizeVoucher_ProductsCompleted(Me, New CU_AuthorizeVoucher_ProductsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same eight kinds of values as the other authorize operations but under the names
    ''' cardIdStr, pinEncryptedStr and so on, which are the element names the server receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_AuthorizeVoucher_Refactored", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_AuthorizeVoucher_Refactored(ByVal cardIdStr As String, ByVal amountEuroToAuthorize As Decimal, ByVal pinEncryptedStr As String, ByVal terminalGroupIdStr As String, ByVal terminalIdStr As String, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal authorizeNonSufficientFunds As Boolean) As CU_Authorize_Voucher_Refactored
        ' The argument array follows the parameter order; swapping terminalGroupIdStr and
        ' terminalIdStr here would send each value under the other's element.
        Dim results() As Object = Me.Invoke("CU_AuthorizeVoucher_Refactored", New Object() {cardIdStr, amountEuroToAuthorize, pinEncryptedStr, terminalGroupIdStr, terminalIdStr, transactionIdStr, encryptedStr, authorizeNonSufficientFunds})
        Return CType(results(0),CU_Authorize_Voucher_Refactored)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CU_AuthorizeVoucher_RefactoredAsync(ByVal cardIdStr As String, ByVal amountEuroToAuthorize As Decimal, ByVal pinEncryptedStr As String, ByVal terminalGroupIdStr As String, ByVal terminalIdStr As String, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal authorizeNonSufficientFunds As Boolean)
        Me.CU_AuthorizeVoucher_RefactoredAsync(cardIdStr, amountEuroToAuthorize, pinEncryptedStr, terminalGroupIdStr, terminalIdStr, transactionIdStr, encryptedStr, authorizeNonSufficientFunds, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the call through InvokeAsync and returns at once; the caller must handle
    ''' CU_AuthorizeVoucher_RefactoredCompleted to get the result.
    ''' </summary>
    Public Overloads Sub CU_AuthorizeVoucher_RefactoredAsync(ByVal cardIdStr As String, ByVal amountEuroToAuthorize As Decimal, ByVal pinEncryptedStr As String, ByVal terminalGroupIdStr As String, ByVal terminalIdStr As String, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal authorizeNonSufficientFunds As Boolean, ByVal userState As Object)
        If (Me.CU_AuthorizeVoucher_RefactoredOperationCompleted Is Nothing) Then
            Me.CU_AuthorizeVoucher_RefactoredOperationCompleted = AddressOf Me.OnCU_AuthorizeVoucher_RefactoredOperationCompleted
        End If
        ' Uses the method name CU_AuthorizeVoucher_Refactored to find the attributes that shape
        ' the request.
        Me.InvokeAsync("CU_AuthorizeVoucher_Refactored", New Object() {cardIdStr, amountEuroToAuthorize, pinEncryptedStr, terminalGroupIdStr, terminalIdStr, transactionIdStr, encryptedStr, authorizeNonSufficientFunds}, Me.CU_AuthorizeVoucher_RefactoredOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback for the refactored authorize call; it copies the four completion values into the
    ''' typed args object.
    ''' </summary>
    Private Sub OnCU_AuthorizeVoucher_RefactoredOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_AuthorizeVoucher_RefactoredCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_AuthorizeVoucher_RefactoredCompleted(Me, New CU_AuthorizeVoucher_RefactoredCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The [to] brackets only escape the Visual Basic keyword, so the parameter is still sent as an
    ''' element named to; from and to are strings and pass to the server in whatever format the
    ''' caller supplies.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_TransactionsValueMaster", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_TransactionsValueMaster(ByVal CardID As String, ByVal from As String, ByVal [to] As String, ByVal Type As String, ByVal SystemID As String) As CU_TransactionsValueMaster()
        ' Five arguments in signature order: card id, from, to, type and system id.
        Dim results() As Object = Me.Invoke("CU_Show_TransactionsValueMaster", New Object() {CardID, from, [to], Type, SystemID})
        ' The response is cast to an array of CU_TransactionsValueMaster; an absent result gives
        ' Nothing rather than an empty array, so callers should test for both.
        Return CType(results(0),CU_TransactionsValueMaster())
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CU_Show_TransactionsValueMasterAsync(ByVal CardID As String, ByVal from As String, ByVal [to] As String, ByVal Type As String, ByVal SystemID As String)
        Me.CU_Show_TransactionsValueMasterAsync(CardID, from, [to], Type, SystemID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion delegate is stored only on the first call; later calls skip the assignment
    ''' and reuse it.
    ''' </summary>
    Public Overloads Sub CU_Show_TransactionsValueMasterAsync(ByVal CardID As String, ByVal from As String, ByVal [to] As String, ByVal Type As String, ByVal SystemID As String, ByVal userState As Object)
        If (Me.CU_Show_TransactionsValueMasterOperationCompleted Is Nothing) Then
            Me.CU_Show_TransactionsValueMasterOperationCompleted = AddressOf Me.OnCU_Show_TransactionsValueMasterOperationCompleted
        End If
        ' Argument order matches CU_Show_TransactionsValueMaster's parameters exactly.
        Me.InvokeAsync("CU_Show_TransactionsValueMaster", New Object() {CardID, from, [to], Type, SystemID}, Me.CU_Show_TransactionsValueMasterOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_Show_TransactionsValueMasterCompleted with the results, error, cancellation flag
    ''' and user state of the finished call.
    ''' </summary>
    Private Sub OnCU_Show_TransactionsValueMasterOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Show_TransactionsValueMasterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Show_TransactionsValueMasterCompleted(Me, New CU_Show_TransactionsValueMasterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Returns the same array type as CU_Show_TransactionsValueMaster but takes FirmaID as its
    ''' first value instead of CardID, so the first element of the request carries a different name.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_Transaction", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_Transaction(ByVal FirmaID As String, ByVal from As String, ByVal [to] As String, ByVal Type As String, ByVal SystemID As String) As CU_TransactionsValueMaster()
        ' Packs FirmaID, from, to, Type and SystemID in that order.
        Dim results() As Object = Me.Invoke("CU_Show_Transaction", New Object() {FirmaID, from, [to], Type, SystemID})
        ' As with the card-based listing, Nothing comes back when the response holds no array.
        Return CType(results(0),CU_TransactionsValueMaster())
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CU_Show_TransactionAsync(ByVal FirmaID As String, ByVal from As String, ByVal [to] As String, ByVal Type As String, ByVal SystemID As String)
        Me.CU_Show_TransactionAsync(FirmaID, from, [to], Type, SystemID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Begins the listing call without blocking; results arrive on CU_Show_TransactionCompleted.
    ''' </summary>
    Public Overloads Sub CU_Show_TransactionAsync(ByVal FirmaID As String, ByVal from As String, ByVal [to] As String, ByVal Type As String, ByVal SystemID As String, ByVal userState As Object)
        If (Me.CU_Show_TransactionOperationCompleted Is Nothing) Then
            Me.CU_Show_TransactionOperationCompleted = AddressOf Me.OnCU_Show_TransactionOperationCompleted
        End If
        ' The name CU_Show_Transaction selects the attributed method above for the SOAP action and
        ' header.
        Me.InvokeAsync("CU_Show_Transaction", New Object() {FirmaID, from, [to], Type, SystemID}, Me.CU_Show_TransactionOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds a CU_Show_TransactionCompletedEventArgs only when a handler is attached.
    ''' </summary>
    Private Sub OnCU_Show_TransactionOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Show_TransactionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Show_TransactionCompleted(Me, New CU_Show_TransactionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends the card id and password as two wrapped elements under the same header as the other
    ''' operations.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Login_User", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Login_User(ByVal CardID As String, ByVal Password As String) As CU_User
        ' Invoke throws if the server answers with a fault, so a failed login shows up either as
        ' an exception or in the returned CU_User, depending on how the server reports it.
        Dim results() As Object = Me.Invoke("CU_Login_User", New Object() {CardID, Password})
        ' Element zero of the results is cast to CU_User; Nothing passes through unchanged.
        Return CType(results(0),CU_User)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub CU_Login_UserAsync(ByVal CardID As String, ByVal Password As String)
        Me.CU_Login_UserAsync(CardID, Password, Nothing)
    End Sub
    
    ''' <summary>
    ''' Shares no state with the blocking CU_Login_User except the header member and the base
    ''' class's settings, such as the service address.
    ''' </summary>
    Public Overloads Sub CU_Login_UserAsync(ByVal CardID As String, ByVal Password As String, ByVal userState As Object)
        If (Me.CU_Login_UserOperationCompleted Is Nothing) Then
            Me.CU_Login_UserOperationCompleted = AddressOf Me.OnCU_Login_UserOperationCompleted
        End If
        ' Argument order is card id, then password, as in the signature.
        Me.InvokeAsync("CU_Login_User", New Object() {CardID, Password}, Me.CU_Login_UserOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the completion data in CU_Login_UserCompletedEventArgs before raising the event.
    ''' </summary>
    Private Sub OnCU_Login_UserOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Login_UserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Login_UserCompleted(Me, New CU_Login_UserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' IsNullable on SMSagreement and emailagreement sends a Nothing value as an element marked
    ''' xsi:nil instead of leaving it out; XmlElementAttribute on the UserInterest array flattens it
    ''' into repeated UserInterest elements, while UserCategory, AdditionalKeys and AdditionalData
    ''' stay wrapped arrays of string items.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Modify_User", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Modify_User(ByVal CardID As String, ByVal Title As String, ByVal Gender As String, ByVal PreName As String, ByVal Name As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal country As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal SMSagreement As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal emailagreement As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal Birthday As String, <System.Xml.Serialization.XmlElementAttribute("UserInterest", IsNullable:=true)> ByVal UserInterest() As String, ByVal UserCategory() As String, ByVal ReqCase As String, ByVal Password As String, ByVal Herkunft As String, ByVal AdditionalKeys() As String, ByVal AdditionalData() As String) As CU_User_Modify
        ' Twenty-two arguments go out in signature order; because they are matched by position,
        ' inserting a value in the wrong place sends it under the wrong element without any error.
        Dim results() As Object = Me.Invoke("CU_Modify_User", New Object() {CardID, Title, Gender, PreName, Name, Street, ZIP, City, country, SMSagreement, emailagreement, Phone, Mobile, Email, Birthday, UserInterest, UserCategory, ReqCase, Password, Herkunft, AdditionalKeys, AdditionalData})
        ' The result is cast to CU_User_Modify.
        Return CType(results(0),CU_User_Modify)
    End Function
    
    ''' <summary>
    ''' The async signatures carry no XmlElementAttribute, but they send the same request because
    ''' InvokeAsync takes the parameter layout from the attributed CU_Modify_User.
    ''' </summary>
    Public Overloads Sub CU_Modify_UserAsync(ByVal CardID As String, ByVal Title As String, ByVal Gender As String, ByVal PreName As String, ByVal Name As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal country As String, ByVal SMSagreement As String, ByVal emailagreement As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal Birthday As String, ByVal UserInterest() As String, ByVal UserCategory() As String, ByVal ReqCase As String, ByVal Password As String, ByVal Herkunft As String, ByVal AdditionalKeys() As String, ByVal AdditionalData() As String)
        Me.CU_Modify_UserAsync(CardID, Title, Gender, PreName, Name, Street, ZIP, City, country, SMSagreement, emailagreement, Phone, Mobile, Email, Birthday, UserInterest, UserCategory, ReqCase, Password, Herkunft, AdditionalKeys, AdditionalData, Nothing)
    End Sub
    
    ''' <summary>
    ''' The full overload keeps the same twenty-two-argument order as the blocking call, followed by
    ''' userState.
    ''' </summary>
    Public Overloads Sub CU_Modify_UserAsync(ByVal CardID As String, ByVal Title As String, ByVal Gender As String, ByVal PreName As String, ByVal Name As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal country As String, ByVal SMSagreement As String, ByVal emailagreement As String, ByVal Phone As String, ByVal Mobile As String, ByVal Email As String, ByVal Birthday As String, ByVal UserInterest() As String, ByVal UserCategory() As String, ByVal ReqCase As String, ByVal Password As String, ByVal Herkunft As String, ByVal AdditionalKeys() As String, ByVal AdditionalData() As String, ByVal userState As Object)
        If (Me.CU_Modify_UserOperationCompleted Is Nothing) Then
            Me.CU_Modify_UserOperationCompleted = AddressOf Me.OnCU_Modify_UserOperationCompleted
        End If
        ' This array must be kept identical to the one in CU_Modify_User whenever a parameter is
        ' added or reordered.
        Me.InvokeAsync("CU_Modify_User", New Object() {CardID, Title, Gender, PreName, Name, Street, ZIP, City, country, SMSagreement, emailagreement, Phone, Mobile, Email, Birthday, UserInterest, UserCategory, ReqCase, Password, Herkunft, AdditionalKeys, AdditionalData}, Me.CU_Modify_UserOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_Modify_UserCompleted with the finished call's data when a handler is attached.
    ''' </summary>
    Private Sub OnCU_Modify_UserOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Modify_UserCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Modify_UserCompleted(Me, New CU_Modify_UserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' CouponID is nullable, so Nothing is sent as an explicit nil element; isUsed and amount are
    ''' value types and are always sent.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/VM_Do_Redeem_Coupon", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VM_Do_Redeem_Coupon(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CouponID As String, ByVal isUsed As Boolean, ByVal amount As Decimal) As CU_Do_Redeem_Coupon
        ' The three arguments are packed in signature order: coupon id, flag and amount.
        Dim results() As Object = Me.Invoke("VM_Do_Redeem_Coupon", New Object() {CouponID, isUsed, amount})
        Return CType(results(0),CU_Do_Redeem_Coupon)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub VM_Do_Redeem_CouponAsync(ByVal CouponID As String, ByVal isUsed As Boolean, ByVal amount As Decimal)
        Me.VM_Do_Redeem_CouponAsync(CouponID, isUsed, amount, Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion field for this operation is set on the first call only.
    ''' </summary>
    Public Overloads Sub VM_Do_Redeem_CouponAsync(ByVal CouponID As String, ByVal isUsed As Boolean, ByVal amount As Decimal, ByVal userState As Object)
        If (Me.VM_Do_Redeem_CouponOperationCompleted Is Nothing) Then
            Me.VM_Do_Redeem_CouponOperationCompleted = AddressOf Me.OnVM_Do_Redeem_CouponOperationCompleted
        End If
        ' The name VM_Do_Redeem_Coupon links this call to the attributed method, whose return type
        ' is CU_Do_Redeem_Coupon.
        Me.InvokeAsync("VM_Do_Redeem_Coupon", New Object() {CouponID, isUsed, amount}, Me.VM_Do_Redeem_CouponOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Builds VM_Do_Redeem_CouponCompletedEventArgs from the base class's completion data and
    ''' raises the event.
    ''' </summary>
    Private Sub OnVM_Do_Redeem_CouponOperationCompleted(ByVal arg As Object)
        If (Not (Me.VM_Do_Redeem_CouponCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent VM_Do_Redeem_CouponCompleted(Me, New VM_Do_Redeem_CouponCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' NewLimit is a Decimal, so a value such as 150.50 keeps its exact digits in the request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/VM_Change_Merchant_Limit", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VM_Change_Merchant_Limit(ByVal FirmaID As String, ByVal TerminalGroup As String, ByVal NewLimit As Decimal, ByVal Encryption As String) As CU_Change_Merchant_Limit
        ' Arguments go out as firm id, terminal group, new limit and encryption.
        Dim results() As Object = Me.Invoke("VM_Change_Merchant_Limit", New Object() {FirmaID, TerminalGroup, NewLimit, Encryption})
        Return CType(results(0),CU_Change_Merchant_Limit)
    End Function
    
    ''' <summary>
    ''' Forwards with a Nothing userState.
    ''' </summary>
    Public Overloads Sub VM_Change_Merchant_LimitAsync(ByVal FirmaID As String, ByVal TerminalGroup As String, ByVal NewLimit As Decimal, ByVal Encryption As String)
        Me.VM_Change_Merchant_LimitAsync(FirmaID, TerminalGroup, NewLimit, Encryption, Nothing)
    End Sub
    
    ''' <summary>
    ''' Starts the limit change without blocking; the outcome comes through
    ''' VM_Change_Merchant_LimitCompleted.
    ''' </summary>
    Public Overloads Sub VM_Change_Merchant_LimitAsync(ByVal FirmaID As String, ByVal TerminalGroup As String, ByVal NewLimit As Decimal, ByVal Encryption As String, ByVal userState As Object)
        If (Me.VM_Change_Merchant_LimitOperationCompleted Is Nothing) Then
            Me.VM_Change_Merchant_LimitOperationCompleted = AddressOf Me.OnVM_Change_Merchant_LimitOperationCompleted
        End If
        ' Same operation name and argument order as the blocking VM_Change_Merchant_Limit.
        Me.InvokeAsync("VM_Change_Merchant_Limit", New Object() {FirmaID, TerminalGroup, NewLimit, Encryption}, Me.VM_Change_Merchant_LimitOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises VM_Change_Merchant_LimitCompleted only when it has subscribers.
    ''' </summary>
    Private Sub OnVM_Change_Merchant_LimitOperationCompleted(ByVal arg As Object)
        If (Not (Me.VM_Change_Merchant_LimitCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent VM_Change_Merchant_LimitCompleted(Me, New VM_Change_Merchant_LimitCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Coupon, CardID and TerminalID are nullable and are sent as nil elements when Nothing;
    ''' parameters() has no XmlElementAttribute, so it is sent as a wrapped array, and purchaseDate
    ''' goes out as an XML dateTime.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/VM_Redeem_Coupon", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VM_Redeem_Coupon(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Coupon As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal TerminalID As String, ByVal PurchaseValue As Decimal, ByVal PurchaseItemsNo As Integer, ByVal articleNo As String, ByVal Currency As String, ByVal Encryption As String, ByVal purchaseDate As Date, ByVal parameters() As String, ByVal validateParam As Boolean, ByVal redeem As Boolean) As CU_Redeem_Coupon
        ' Twelve arguments in signature order, ending with the two flags validateParam and redeem.
        Dim results() As Object = Me.Invoke("VM_Redeem_Coupon", New Object() {Coupon, CardID, TerminalID, PurchaseValue, PurchaseItemsNo, articleNo, Currency, Encryption, purchaseDate, parameters, validateParam, redeem})
        Return CType(results(0),CU_Redeem_Coupon)
    End Function
    
    ''' <summary>
    ''' Forwards all twelve values with a Nothing userState to the overload that takes a state
    ''' object.
    ''' </summary>
    Public Overloads Sub VM_Redeem_CouponAsync(ByVal Coupon As String, ByVal CardID As String, ByVal TerminalID As String, ByVal PurchaseValue As Decimal, ByVal PurchaseItemsNo As Integer, ByVal articleNo As String, ByVal Currency As String, ByVal Encryption As String, ByVal purchaseDate As Date, ByVal parameters() As String, ByVal validateParam As Boolean, ByVal redeem As Boolean)
        Me.VM_Redeem_CouponAsync(Coupon, CardID, TerminalID, PurchaseValue, PurchaseItemsNo, articleNo, Currency, Encryption, purchaseDate, parameters, validateParam, redeem, Nothing)
    End Sub
    
End Class
