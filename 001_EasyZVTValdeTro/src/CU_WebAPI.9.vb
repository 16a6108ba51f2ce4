' Wraps operations of a loyalty SOAP web service as members of a client proxy built on
' SoapHttpClientProtocol. Each operation repeats one pattern: a blocking function calls Invoke and
' casts the first result, a short Async overload forwards to a longer one with a Nothing user
' state, and a private callback turns the base class's InvokeCompletedEventArgs into a typed
' event. The callback delegates are cached in per-operation fields on first use and reused by
' later calls. Every blocking function here is marked to send the AuthSoapHd3Value member as a
' SOAP header, so that member should be set before any call.
Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Overloads Sub VM_Redeem_CouponAsync(ByVal Coupon As String, ByVal CardID As String, ByVal TerminalID As String, ByVal PurchaseValue As Decimal, ByVal PurchaseItemsNo As Integer, ByVal articleNo As String, ByVal Currency As String, ByVal Encryption As String, ByVal purchaseDate As Date, ByVal parameters() As String, ByVal validateParam As Boolean, ByVal redeem As Boolean, ByVal userState As Object)
        ' The completion delegate is built only on the first async call and kept in this field, so
        ' later calls reuse the same SendOrPostCallback instead of allocating a new one, and a
        ' delegate already assigned is never replaced.
        If (Me.VM_Redeem_CouponOperationCompleted Is Nothing) Then
            Me.VM_Redeem_CouponOperationCompleted = AddressOf Me.OnVM_Redeem_CouponOperationCompleted
        End If
        ' The object array must list values in the same order as the VM_Redeem_Coupon parameters,
        ' twelve here, because the base class maps them by position onto the request elements.
        ' userState is not sent to the server; it is handed back in the completion arguments so a
        ' caller can tell overlapping calls apart or cancel one through CancelAsync.
        Me.InvokeAsync("VM_Redeem_Coupon", New Object() {Coupon, CardID, TerminalID, PurchaseValue, PurchaseItemsNo, articleNo, Currency, Encryption, purchaseDate, parameters, validateParam, redeem}, Me.VM_Redeem_CouponOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the base class finishes the call, posted through the synchronization context
    ''' captured when InvokeAsync started, so handlers attached from a UI thread run back on that
    ''' thread.
    ''' </summary>
    Private Sub OnVM_Redeem_CouponOperationCompleted(ByVal arg As Object)
        ' VM_Redeem_CouponCompletedEvent is the backing field Visual Basic creates for the event;
        ' with no handler attached, the result and any error are dropped without building event
        ' arguments.
        If (Not (Me.VM_Redeem_CouponCompletedEvent) Is Nothing) Then
            ' arg is typed as Object because SendOrPostCallback takes Object; it holds the
            ' InvokeCompletedEventArgs the base class created for this call.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are passed through unchanged, so handlers
            ' should look at Error and Cancelled before reading a result.
            RaiseEvent VM_Redeem_CouponCompleted(Me, New VM_Redeem_CouponCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_Check_Customer_InCluster", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Check_Customer_InCluster(ByVal CardID As String) As CU_CustomerCluster
        ' Invoke looks up this method by the name string to read the SOAP attributes above, so the
        ' string must stay equal to the function name. It blocks until the reply arrives and
        ' surfaces a server fault as a SoapException instead of returning.
        Dim results() As Object = Me.Invoke("CU_Check_Customer_InCluster", New Object() {CardID})
        ' The return value sits at index 0 of the results array, ahead of any out values, of which
        ' this method has none; if results(0) is Nothing, the cast yields Nothing.
        Return CType(results(0),CU_CustomerCluster)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Customer_InClusterAsync(ByVal CardID As String)
        ' With Nothing as user state, the completion event carries no caller token, so use the
        ' longer overload when several calls may be in flight at once.
        Me.CU_Check_Customer_InClusterAsync(CardID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Customer_InClusterAsync(ByVal CardID As String, ByVal userState As Object)
        ' Same lazy setup of the cached callback as the other async methods; the field is shared
        ' by every call of this operation on this proxy instance.
        If (Me.CU_Check_Customer_InClusterOperationCompleted Is Nothing) Then
            Me.CU_Check_Customer_InClusterOperationCompleted = AddressOf Me.OnCU_Check_Customer_InClusterOperationCompleted
        End If
        ' CardID is the only request value. With the Wrapped, Literal binding, the parameter name
        ' becomes the XML element name, so renaming the parameter changes what the server
        ' receives.
        Me.InvokeAsync("CU_Check_Customer_InCluster", New Object() {CardID}, Me.CU_Check_Customer_InClusterOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Check_Customer_InClusterOperationCompleted(ByVal arg As Object)
        ' No subscriber means no event arguments are built and the outcome is discarded, errors
        ' included.
        If (Not (Me.CU_Check_Customer_InClusterCompletedEvent) Is Nothing) Then
            ' The cast relies on the base class passing its own InvokeCompletedEventArgs for this
            ' operation.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The typed arguments class receives the raw Results array; the cluster result is at
            ' index 0, as in the blocking function.
            RaiseEvent CU_Check_Customer_InClusterCompleted(Me, New CU_Check_Customer_InClusterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_Add_Customer_ToCluster", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Customer_ToCluster(ByVal CardID As String, ByVal ClusterID As Integer, ByVal Action As ActionCase) As CU_BaseResponse
        ' The values must stay in the order CardID, ClusterID, Action. Action is an enum that
        ' XmlSerializer writes by member name rather than by number, so renaming an enum member
        ' changes the request.
        Dim results() As Object = Me.Invoke("CU_Add_Customer_ToCluster", New Object() {CardID, ClusterID, Action})
        ' The cast only narrows the Object that was already deserialized as CU_BaseResponse from
        ' the reply element.
        Return CType(results(0),CU_BaseResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Customer_ToClusterAsync(ByVal CardID As String, ByVal ClusterID As Integer, ByVal Action As ActionCase)
        ' Forwards with Nothing as user state; the callback caching and request building all
        ' happen in the overload below.
        Me.CU_Add_Customer_ToClusterAsync(CardID, ClusterID, Action, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Customer_ToClusterAsync(ByVal CardID As String, ByVal ClusterID As Integer, ByVal Action As ActionCase, ByVal userState As Object)
        ' The completion field for this operation is set only once per proxy instance.
        If (Me.CU_Add_Customer_ToClusterOperationCompleted Is Nothing) Then
            Me.CU_Add_Customer_ToClusterOperationCompleted = AddressOf Me.OnCU_Add_Customer_ToClusterOperationCompleted
        End If
        ' Uses the same three-value array as the blocking call, so both paths send an identical
        ' request body.
        Me.InvokeAsync("CU_Add_Customer_ToCluster", New Object() {CardID, ClusterID, Action}, Me.CU_Add_Customer_ToClusterOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Add_Customer_ToClusterOperationCompleted(ByVal arg As Object)
        ' Skips event creation when nobody listens, the same guard as the other handlers.
        If (Not (Me.CU_Add_Customer_ToClusterCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' A failure reaches handlers only through the Error property, because InvokeAsync does
            ' not throw for server faults.
            RaiseEvent CU_Add_Customer_ToClusterCompleted(Me, New CU_Add_Customer_ToClusterCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_getCoins", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_getCoins(ByVal searchKey As String, ByVal searchKeyvalue As String) As CU_GelAllCardCoins
        ' searchKey and searchKeyvalue go out as two separate string elements; nothing here checks
        ' them before sending.
        Dim results() As Object = Me.Invoke("CU_getCoins", New Object() {searchKey, searchKeyvalue})
        ' The result type is CU_GelAllCardCoins and is used under that exact name, which the
        ' serializer ties to the reply element.
        Return CType(results(0),CU_GelAllCardCoins)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_getCoinsAsync(ByVal searchKey As String, ByVal searchKeyvalue As String)
        ' The two-argument form exists for callers that do not need to match completions to
        ' requests.
        Me.CU_getCoinsAsync(searchKey, searchKeyvalue, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_getCoinsAsync(ByVal searchKey As String, ByVal searchKeyvalue As String, ByVal userState As Object)
        ' Caching the delegate here means that unsubscribing from the event does not stop the
        ' callback from running; it only makes the guard in the handler skip raising.
        If (Me.CU_getCoinsOperationCompleted Is Nothing) Then
            Me.CU_getCoinsOperationCompleted = AddressOf Me.OnCU_getCoinsOperationCompleted
        End If
        ' The operation name string passed to InvokeAsync must match the blocking function's name,
        ' since the base class reads that function's SOAP attributes, header included.
        Me.InvokeAsync("CU_getCoins", New Object() {searchKey, searchKeyvalue}, Me.CU_getCoinsOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_getCoinsOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the coin lookup finishes silently.
        If (Not (Me.CU_getCoinsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers get the Results array wrapped; a cancelled call still raises the event with
            ' Cancelled set.
            RaiseEvent CU_getCoinsCompleted(Me, New CU_getCoinsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_checkIfCustomerExists", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_checkIfCustomerExists(ByVal searchKey As String, ByVal searchKeyvalue As String) As CU_checkCustomerExists
        ' Uses the same two-key search shape as CU_getCoins, but the reply is deserialized as
        ' CU_checkCustomerExists.
        Dim results() As Object = Me.Invoke("CU_checkIfCustomerExists", New Object() {searchKey, searchKeyvalue})
        ' A missing reply value gives Nothing here, so callers should test for Nothing before
        ' reading fields.
        Return CType(results(0),CU_checkCustomerExists)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_checkIfCustomerExistsAsync(ByVal searchKey As String, ByVal searchKeyvalue As String)
        ' Delegates to the state-taking overload with Nothing.
        Me.CU_checkIfCustomerExistsAsync(searchKey, searchKeyvalue, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_checkIfCustomerExistsAsync(ByVal searchKey As String, ByVal searchKeyvalue As String, ByVal userState As Object)
        ' One delegate per operation: this field is separate from the CU_getCoins one even though
        ' both calls take the same arguments.
        If (Me.CU_checkIfCustomerExistsOperationCompleted Is Nothing) Then
            Me.CU_checkIfCustomerExistsOperationCompleted = AddressOf Me.OnCU_checkIfCustomerExistsOperationCompleted
        End If
        ' Request values are positional; swapping searchKey and searchKeyvalue here would send
        ' them under the wrong element names.
        Me.InvokeAsync("CU_checkIfCustomerExists", New Object() {searchKey, searchKeyvalue}, Me.CU_checkIfCustomerExistsOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_checkIfCustomerExistsOperationCompleted(ByVal arg As Object)
        ' Guard against building event arguments when no handler is attached.
        If (Not (Me.CU_checkIfCustomerExistsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_checkIfCustomerExistsCompleted(Me, New CU_checkIfCustomerExistsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_checkIfPANisAllowed", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_checkIfPANisAllowed(ByVal CardID As String) As CU_checkPANisAllowed
        ' Sends the single CardID element and waits for the reply on the calling thread.
        Dim results() As Object = Me.Invoke("CU_checkIfPANisAllowed", New Object() {CardID})
        ' Index 0 carries the CU_checkPANisAllowed value; this method has no out parameters.
        Return CType(results(0),CU_checkPANisAllowed)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_checkIfPANisAllowedAsync(ByVal CardID As String)
        ' Short form that leaves the user state empty.
        Me.CU_checkIfPANisAllowedAsync(CardID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_checkIfPANisAllowedAsync(ByVal CardID As String, ByVal userState As Object)
        ' The completion delegate is created lazily and then reused for every later call.
        If (Me.CU_checkIfPANisAllowedOperationCompleted Is Nothing) Then
            Me.CU_checkIfPANisAllowedOperationCompleted = AddressOf Me.OnCU_checkIfPANisAllowedOperationCompleted
        End If
        ' The CardID value is the only payload; userState stays on the client side.
        Me.InvokeAsync("CU_checkIfPANisAllowed", New Object() {CardID}, Me.CU_checkIfPANisAllowedOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_checkIfPANisAllowedOperationCompleted(ByVal arg As Object)
        ' The event is raised only when at least one handler is attached.
        If (Not (Me.CU_checkIfPANisAllowedCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_checkIfPANisAllowedCompleted(Me, New CU_checkIfPANisAllowedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_authenticateCustomer", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_authenticateCustomer(ByVal email As String, ByVal password As String) As CU_checauthentCustomer
        ' email and password are sent as the two wrapped elements in this order, inside the SOAP
        ' body next to the AuthSoapHd3Value header.
        Dim results() As Object = Me.Invoke("CU_authenticateCustomer", New Object() {email, password})
        ' The reply type is CU_checauthentCustomer, used under that exact name.
        Return CType(results(0),CU_checauthentCustomer)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_authenticateCustomerAsync(ByVal email As String, ByVal password As String)
        ' Forwards to the overload below with no user state.
        Me.CU_authenticateCustomerAsync(email, password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_authenticateCustomerAsync(ByVal email As String, ByVal password As String, ByVal userState As Object)
        ' The cached callback keeps the same delegate instance for all calls of this operation.
        If (Me.CU_authenticateCustomerOperationCompleted Is Nothing) Then
            Me.CU_authenticateCustomerOperationCompleted = AddressOf Me.OnCU_authenticateCustomerOperationCompleted
        End If
        ' Both credentials are passed positionally; the order must match the blocking function's
        ' signature.
        Me.InvokeAsync("CU_authenticateCustomer", New Object() {email, password}, Me.CU_authenticateCustomerOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_authenticateCustomerOperationCompleted(ByVal arg As Object)
        ' When nobody listens, the result object is never created.
        If (Not (Me.CU_authenticateCustomerCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_authenticateCustomerCompleted(Me, New CU_authenticateCustomerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_WebShopPrintAtHome", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_WebShopPrintAtHome(ByVal request As CU_PrintAtHomeRequest, ByVal parameter() As String) As CU_PrintAtHomeResponse
        ' request is a complex type that XmlSerializer writes as nested elements, while parameter
        ' is a string array written as a sequence of child elements under its own name.
        Dim results() As Object = Me.Invoke("CU_WebShopPrintAtHome", New Object() {request, parameter})
        ' The three print-at-home operations all return CU_PrintAtHomeResponse, so code that reads
        ' the response can be shared between them.
        Return CType(results(0),CU_PrintAtHomeResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHomeAsync(ByVal request As CU_PrintAtHomeRequest, ByVal parameter() As String)
        ' No user state is attached in this overload.
        Me.CU_WebShopPrintAtHomeAsync(request, parameter, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHomeAsync(ByVal request As CU_PrintAtHomeRequest, ByVal parameter() As String, ByVal userState As Object)
        ' The delegate field is initialized once, then reused by every asynchronous call.
        If (Me.CU_WebShopPrintAtHomeOperationCompleted Is Nothing) Then
            Me.CU_WebShopPrintAtHomeOperationCompleted = AddressOf Me.OnCU_WebShopPrintAtHomeOperationCompleted
        End If
        ' The request object and parameter array go into the array in signature order; userState
        ' only comes back in the event.
        Me.InvokeAsync("CU_WebShopPrintAtHome", New Object() {request, parameter}, Me.CU_WebShopPrintAtHomeOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_WebShopPrintAtHomeOperationCompleted(ByVal arg As Object)
        ' The completion event for this operation is raised only if a handler exists.
        If (Not (Me.CU_WebShopPrintAtHomeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_WebShopPrintAtHomeCompleted(Me, New CU_WebShopPrintAtHomeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_WebShopPrintAtHomeTickets", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_WebShopPrintAtHomeTickets(ByVal request As CU_PrintAtHomeTicketRequest, ByVal parameter() As String) As CU_PrintAtHomeResponse
        ' The Tickets variant takes CU_PrintAtHomeTicketRequest but shares the response type with
        ' the plain and Dynamic variants.
        Dim results() As Object = Me.Invoke("CU_WebShopPrintAtHomeTickets", New Object() {request, parameter})
        ' Same cast as the other print operations; the response element is read into
        ' CU_PrintAtHomeResponse.
        Return CType(results(0),CU_PrintAtHomeResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHomeTicketsAsync(ByVal request As CU_PrintAtHomeTicketRequest, ByVal parameter() As String)
        ' Forwards with Nothing state to the full overload.
        Me.CU_WebShopPrintAtHomeTicketsAsync(request, parameter, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHomeTicketsAsync(ByVal request As CU_PrintAtHomeTicketRequest, ByVal parameter() As String, ByVal userState As Object)
        ' The completion delegate is cached separately from the plain print call's delegate.
        If (Me.CU_WebShopPrintAtHomeTicketsOperationCompleted Is Nothing) Then
            Me.CU_WebShopPrintAtHomeTicketsOperationCompleted = AddressOf Me.OnCU_WebShopPrintAtHomeTicketsOperationCompleted
        End If
        ' Sends the ticket request and parameter array in the order the signature declares.
        Me.InvokeAsync("CU_WebShopPrintAtHomeTickets", New Object() {request, parameter}, Me.CU_WebShopPrintAtHomeTicketsOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_WebShopPrintAtHomeTicketsOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when no handler is subscribed.
        If (Not (Me.CU_WebShopPrintAtHomeTicketsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_WebShopPrintAtHomeTicketsCompleted(Me, New CU_WebShopPrintAtHomeTicketsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_WebShopPrintAtHomeDynamic", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_WebShopPrintAtHomeDynamic(ByVal request As CU_PrintAtHomeDynamicRequest, ByVal parameter() As String) As CU_PrintAtHomeResponse
        ' The Dynamic variant differs from the other print calls only in its request type.
        Dim results() As Object = Me.Invoke("CU_WebShopPrintAtHomeDynamic", New Object() {request, parameter})
        ' The reply is cast to the shared print response type.
        Return CType(results(0),CU_PrintAtHomeResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHomeDynamicAsync(ByVal request As CU_PrintAtHomeDynamicRequest, ByVal parameter() As String)
        ' Short overload without user state.
        Me.CU_WebShopPrintAtHomeDynamicAsync(request, parameter, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHomeDynamicAsync(ByVal request As CU_PrintAtHomeDynamicRequest, ByVal parameter() As String, ByVal userState As Object)
        ' Lazily creates the callback on the first use only.
        If (Me.CU_WebShopPrintAtHomeDynamicOperationCompleted Is Nothing) Then
            Me.CU_WebShopPrintAtHomeDynamicOperationCompleted = AddressOf Me.OnCU_WebShopPrintAtHomeDynamicOperationCompleted
        End If
        ' The operation name must match the blocking function so the base class finds the right
        ' SOAP attributes.
        Me.InvokeAsync("CU_WebShopPrintAtHomeDynamic", New Object() {request, parameter}, Me.CU_WebShopPrintAtHomeDynamicOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_WebShopPrintAtHomeDynamicOperationCompleted(ByVal arg As Object)
        ' Event arguments are built only for attached handlers.
        If (Not (Me.CU_WebShopPrintAtHomeDynamicCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_WebShopPrintAtHomeDynamicCompleted(Me, New CU_WebShopPrintAtHomeDynamicCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_User_SSO_Login", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_User_SSO_Login(ByVal KartenID As String, ByVal Password As String) As CU_User_SSO
        ' KartenID is the name written as the XML element, so it must stay as spelled even though
        ' other operations use CardID.
        Dim results() As Object = Me.Invoke("CU_User_SSO_Login", New Object() {KartenID, Password})
        ' Index 0 holds the CU_User_SSO reply value.
        Return CType(results(0),CU_User_SSO)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_User_SSO_LoginAsync(ByVal KartenID As String, ByVal Password As String)
        ' Calls the four-argument overload with Nothing as state.
        Me.CU_User_SSO_LoginAsync(KartenID, Password, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_User_SSO_LoginAsync(ByVal KartenID As String, ByVal Password As String, ByVal userState As Object)
        ' The callback is created only once per proxy instance.
        If (Me.CU_User_SSO_LoginOperationCompleted Is Nothing) Then
            Me.CU_User_SSO_LoginOperationCompleted = AddressOf Me.OnCU_User_SSO_LoginOperationCompleted
        End If
        ' KartenID and Password are sent in that order; userState stays local.
        Me.InvokeAsync("CU_User_SSO_Login", New Object() {KartenID, Password}, Me.CU_User_SSO_LoginOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_User_SSO_LoginOperationCompleted(ByVal arg As Object)
        ' Handlers see the SSO result only when they were attached before the call completed.
        If (Not (Me.CU_User_SSO_LoginCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_User_SSO_LoginCompleted(Me, New CU_User_SSO_LoginCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_GetTransactionStatus", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_GetTransactionStatus(ByVal TransactionNumber As String, ByVal SystemID As String, ByVal FirmaID As String) As CU_Bot_Transaction
        ' The three strings are sent in the order TransactionNumber, SystemID, FirmaID; each
        ' parameter name is also its element name.
        Dim results() As Object = Me.Invoke("CU_GetTransactionStatus", New Object() {TransactionNumber, SystemID, FirmaID})
        ' The reply is read as a single CU_Bot_Transaction.
        Return CType(results(0),CU_Bot_Transaction)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_GetTransactionStatusAsync(ByVal TransactionNumber As String, ByVal SystemID As String, ByVal FirmaID As String)
        ' Forwards with no user state.
        Me.CU_GetTransactionStatusAsync(TransactionNumber, SystemID, FirmaID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_GetTransactionStatusAsync(ByVal TransactionNumber As String, ByVal SystemID As String, ByVal FirmaID As String, ByVal userState As Object)
        ' The cached delegate for this operation is created on demand.
        If (Me.CU_GetTransactionStatusOperationCompleted Is Nothing) Then
            Me.CU_GetTransactionStatusOperationCompleted = AddressOf Me.OnCU_GetTransactionStatusOperationCompleted
        End If
        ' The request array matches the blocking function's three parameters position by position.
        Me.InvokeAsync("CU_GetTransactionStatus", New Object() {TransactionNumber, SystemID, FirmaID}, Me.CU_GetTransactionStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_GetTransactionStatusOperationCompleted(ByVal arg As Object)
        ' No event arguments are created when nothing is subscribed.
        If (Not (Me.CU_GetTransactionStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_GetTransactionStatusCompleted(Me, New CU_GetTransactionStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_GetPizzatype", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_GetPizzatype(ByVal SystemID As String, ByVal FirmaID As String) As CU_Bot_PizzaType()
        ' Unlike the other operations, the result is an array of CU_Bot_PizzaType, carried whole
        ' in results(0).
        Dim results() As Object = Me.Invoke("CU_GetPizzatype", New Object() {SystemID, FirmaID})
        ' The cast targets an array type; when results(0) is Nothing, the result is Nothing rather
        ' than an empty array, so check before looping.
        Return CType(results(0),CU_Bot_PizzaType())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_GetPizzatypeAsync(ByVal SystemID As String, ByVal FirmaID As String)
        ' Short overload without user state.
        Me.CU_GetPizzatypeAsync(SystemID, FirmaID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_GetPizzatypeAsync(ByVal SystemID As String, ByVal FirmaID As String, ByVal userState As Object)
        ' The completion delegate is created on first call and kept.
        If (Me.CU_GetPizzatypeOperationCompleted Is Nothing) Then
            Me.CU_GetPizzatypeOperationCompleted = AddressOf Me.OnCU_GetPizzatypeOperationCompleted
        End If
        ' SystemID and FirmaID are sent in that order.
        Me.InvokeAsync("CU_GetPizzatype", New Object() {SystemID, FirmaID}, Me.CU_GetPizzatypeOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_GetPizzatypeOperationCompleted(ByVal arg As Object)
        ' The event is raised only with a handler present.
        If (Not (Me.CU_GetPizzatypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_GetPizzatypeCompleted(Me, New CU_GetPizzatypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_GetSaladType", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_GetSaladType(ByVal SystemID As String, ByVal FirmaID As String) As CU_Bot_PizzaType()
        ' Also returns CU_Bot_PizzaType(), so the same element type and cast serve this call.
        Dim results() As Object = Me.Invoke("CU_GetSaladType", New Object() {SystemID, FirmaID})
        ' Same array cast as CU_GetPizzatype; a Nothing result passes through as Nothing.
        Return CType(results(0),CU_Bot_PizzaType())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_GetSaladTypeAsync(ByVal SystemID As String, ByVal FirmaID As String)
        ' Forwards with Nothing as user state.
        Me.CU_GetSaladTypeAsync(SystemID, FirmaID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_GetSaladTypeAsync(ByVal SystemID As String, ByVal FirmaID As String, ByVal userState As Object)
        ' The callback field is initialized once per instance.
        If (Me.CU_GetSaladTypeOperationCompleted Is Nothing) Then
            Me.CU_GetSaladTypeOperationCompleted = AddressOf Me.OnCU_GetSaladTypeOperationCompleted
        End If
        ' Sends the same two identifiers as the pizza and dessert lookups.
        Me.InvokeAsync("CU_GetSaladType", New Object() {SystemID, FirmaID}, Me.CU_GetSaladTypeOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_GetSaladTypeOperationCompleted(ByVal arg As Object)
        ' Without subscribers, the result is discarded.
        If (Not (Me.CU_GetSaladTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_GetSaladTypeCompleted(Me, New CU_GetSaladTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.service.example/CU_GetDessertType", RequestNamespace:="https://loyalty.service.example", ResponseNamespace:="https://loyalty.service.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_GetDessertType(ByVal SystemID As String, ByVal FirmaID As String) As CU_Bot_PizzaType()
        ' Returns the shared CU_Bot_PizzaType array type as well, read from index 0.
        Dim results() As Object = Me.Invoke("CU_GetDessertType", New Object() {SystemID, FirmaID})
        Return CType(results(0),CU_Bot_PizzaType())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_GetDessertTypeAsync(ByVal SystemID As String, ByVal FirmaID As String)
        ' Uses the overload below with no user state.
        Me.CU_GetDessertTypeAsync(SystemID, FirmaID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_GetDessertTypeAsync(ByVal SystemID As String, ByVal FirmaID As String, ByVal userState As Object)
        ' The completion delegate is lazily cached as in every other operation.
        If (Me.CU_GetDessertTypeOperationCompleted Is Nothing) Then
            Me.CU_GetDessertTypeOperationCompleted = AddressOf Me.OnCU_GetDessertTypeOperationCompleted
        End If
        ' The two identifiers are sent positionally; userState comes back only in the completion
        ' event.
        Me.InvokeAsync("CU_GetDessertType", New Object() {SystemID, FirmaID}, Me.CU_GetDessertTypeOperationCompleted, userState)
    End Sub
    
End Class
