Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System.Web.Services
Imports System.Web.Services.Protocols



Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This overload passes Nothing as userState. That call cannot be targeted by CancelAsync,
    ''' and any number of such calls may be pending at once.
    ''' </summary>
    Public Overloads Sub CU_Consume_Voucher_TerminalgroupAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal PIN As String, ByVal Terminalgroup As String)
        ' The arguments are forwarded by position, and every value except Value is a String, so
        ' swapping two string arguments here would still compile but send each value in the
        ' other's element.
        Me.CU_Consume_Voucher_TerminalgroupAsync(CardID, TerminalID, Value, ValueType, UseCase, Encryption, PIN, Terminalgroup, Nothing)
    End Sub
    
    ''' <summary>
    ''' This returns at once. The outcome arrives through the Completed event on the
    ''' synchronization context captured here, which for a call made on a Windows Forms thread
    ''' is that UI thread. A non-null userState must not equal one that is still pending, and it
    ''' is the only handle CancelAsync can use to stop this call.
    ''' </summary>
    Public Overloads Sub CU_Consume_Voucher_TerminalgroupAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal PIN As String, ByVal Terminalgroup As String, ByVal userState As Object)
        If (Me.CU_Consume_Voucher_TerminalgroupOperationCompleted Is Nothing) Then
            ' The delegate is created on first use and reused by every later call of this
            ' operation. Concurrent calls share it and can be told apart only by their
            ' userState.
            Me.CU_Consume_Voucher_TerminalgroupOperationCompleted = AddressOf Me.OnCU_Consume_Voucher_TerminalgroupOperationCompleted
        End If
        ' The object array is matched to the parameters of the method named in the first
        ' argument by position. Its order must follow that method's parameter list exactly. If
        ' CardID and TerminalID were swapped, the code would still compile but send each value
        ' in the wrong element.
        Me.InvokeAsync("CU_Consume_Voucher_Terminalgroup", New Object() {CardID, TerminalID, Value, ValueType, UseCase, Encryption, PIN, Terminalgroup}, Me.CU_Consume_Voucher_TerminalgroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' InvokeAsync passes its completion callback a single Object, which at run time is the
    ''' InvokeCompletedEventArgs built by the base class. This method converts it to the typed args
    ''' of this operation and raises the event.
    ''' </summary>
    Private Sub OnCU_Consume_Voucher_TerminalgroupOperationCompleted(ByVal arg As Object)
        ' With no subscriber the outcome, including any error, is dropped without notice, so
        ' handlers must be attached before the Async method is called.
        If (Not (Me.CU_Consume_Voucher_TerminalgroupCompletedEvent) Is Nothing) Then
            ' On failure or cancellation, Error or Cancelled is set and Results may be
            ' Nothing. Handlers check those two before reading a result.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results is handed on as the whole object array from the response, and its element 0
            ' holds the return value, as in the synchronous methods. UserState is the same object
            ' the caller gave to the Async overload, which lets a handler match this outcome to
            ' its call.
            RaiseEvent CU_Consume_Voucher_TerminalgroupCompleted(Me, New CU_Consume_Voucher_TerminalgroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The whole request goes out as one wrapped element named after r, and the member names of
    ''' CU_Consume_VoucherRequest define its content. Renaming this parameter therefore renames
    ''' the element the service reads.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Consume_Voucher_TerminalGroup_Extended", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Consume_Voucher_TerminalGroup_Extended(ByVal r As CU_Consume_VoucherRequest) As CU_Consume_Voucher_Response
        ' This blocks the calling thread until the response arrives or the client timeout
        ' expires, so a UI thread stays frozen meanwhile. A SOAP fault is thrown as
        ' SoapException and a transport failure as WebException; results(0) holds the return
        ' value.
        Dim results() As Object = Me.Invoke("CU_Consume_Voucher_TerminalGroup_Extended", New Object() {r})
        ' If the response carries no return value, CType of Nothing yields Nothing here rather
        ' than an exception.
        Return CType(results(0),CU_Consume_Voucher_Response)
    End Function
    
    ''' <summary>
    ''' This overload forwards Nothing as userState, so a call made through it cannot be cancelled
    ''' by CancelAsync and can run alongside others like it.
    ''' </summary>
    Public Overloads Sub CU_Consume_Voucher_TerminalGroup_ExtendedAsync(ByVal r As CU_Consume_VoucherRequest)
        Me.CU_Consume_Voucher_TerminalGroup_ExtendedAsync(r, Nothing)
    End Sub
    
    ''' <summary>
    ''' The returned CU_Consume_Voucher_Response reaches the caller only through the
    ''' CU_Consume_Voucher_TerminalGroup_ExtendedCompleted event, never as a return value.
    ''' </summary>
    Public Overloads Sub CU_Consume_Voucher_TerminalGroup_ExtendedAsync(ByVal r As CU_Consume_VoucherRequest, ByVal userState As Object)
        ' The callback delegate is built on the first asynchronous call of this operation and
        ' reused by every later one.
        If (Me.CU_Consume_Voucher_TerminalGroup_ExtendedOperationCompleted Is Nothing) Then
            Me.CU_Consume_Voucher_TerminalGroup_ExtendedOperationCompleted = AddressOf Me.OnCU_Consume_Voucher_TerminalGroup_ExtendedOperationCompleted
        End If
        ' r is sent as the single array element. A request of Nothing is not rejected here but
        ' goes to the serializer as it is.
        Me.InvokeAsync("CU_Consume_Voucher_TerminalGroup_Extended", New Object() {r}, Me.CU_Consume_Voucher_TerminalGroup_ExtendedOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This runs once per completed, failed or cancelled call of the extended voucher operation. It
    ''' wraps the outcome in the typed args and raises the matching event.
    ''' </summary>
    Private Sub OnCU_Consume_Voucher_TerminalGroup_ExtendedOperationCompleted(ByVal arg As Object)
        ' VB keeps an event's handlers in a hidden field named after the event with "Event"
        ' appended. A test against Nothing is true only when no handler is attached, and then the
        ' outcome is discarded.
        If (Not (Me.CU_Consume_Voucher_TerminalGroup_ExtendedCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Consume_Voucher_TerminalGroup_ExtendedCompleted(Me, New CU_Consume_Voucher_TerminalGroup_ExtendedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' In wrapped document style each parameter becomes a child element named after it, so
    ''' FirmaID, KartenID and the others are part of the wire contract. Renaming one changes the
    ''' element the service receives, and their order must stay as the service's schema expects.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_AddPartnerRating", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_AddPartnerRating(ByVal FirmaID As String, ByVal Description As String, ByVal Rating As Integer, ByVal KartenID As String, ByVal SystemID As String) As CU_Add_Partner_Rating
        ' The five values are boxed into the array in the same order as the parameter list, and
        ' Rating is boxed as an Integer. Invoke serializes each one as the child element named
        ' after its parameter and blocks until the reply arrives or the timeout expires.
        Dim results() As Object = Me.Invoke("CU_AddPartnerRating", New Object() {FirmaID, Description, Rating, KartenID, SystemID})
        ' If element 0 is not a CU_Add_Partner_Rating, CType throws InvalidCastException, while a
        ' reply with no return value yields Nothing.
        Return CType(results(0),CU_Add_Partner_Rating)
    End Function
    
    ''' <summary>
    ''' This forwards with a userState of Nothing, so CancelAsync cannot target the call.
    ''' </summary>
    Public Overloads Sub CU_AddPartnerRatingAsync(ByVal FirmaID As String, ByVal Description As String, ByVal Rating As Integer, ByVal KartenID As String, ByVal SystemID As String)
        Me.CU_AddPartnerRatingAsync(FirmaID, Description, Rating, KartenID, SystemID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The five values follow the same order here as in the synchronous CU_AddPartnerRating. Both
    ''' methods name the same operation, so their arrays must stay aligned with each other and with
    ''' the parameter list.
    ''' </summary>
    Public Overloads Sub CU_AddPartnerRatingAsync(ByVal FirmaID As String, ByVal Description As String, ByVal Rating As Integer, ByVal KartenID As String, ByVal SystemID As String, ByVal userState As Object)
        If (Me.CU_AddPartnerRatingOperationCompleted Is Nothing) Then
            Me.CU_AddPartnerRatingOperationCompleted = AddressOf Me.OnCU_AddPartnerRatingOperationCompleted
        End If
        Me.InvokeAsync("CU_AddPartnerRating", New Object() {FirmaID, Description, Rating, KartenID, SystemID}, Me.CU_AddPartnerRatingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This raises CU_AddPartnerRatingCompleted on the context captured when InvokeAsync was
    ''' called, and only when a handler is attached.
    ''' </summary>
    Private Sub OnCU_AddPartnerRatingOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_AddPartnerRatingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_AddPartnerRatingCompleted(Me, New CU_AddPartnerRatingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The action URI and both namespaces must match the service's description exactly, or the
    ''' server answers with a fault instead of running the operation. The AuthSoapHd3Value
    ''' member is read when the call is made and sent as a SOAP header, so it must be set
    ''' beforehand.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_getPartnerRating", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_getPartnerRating(ByVal FirmaID As String, ByVal IsRandom As Boolean, ByVal numberOfResult As Integer, ByVal ShowLatest As Boolean, ByVal ShowOnlyAboveRating As Integer) As CU_Partner_Rating
        ' The two Booleans and two Integers are boxed without any check. A numberOfResult of 0 or
        ' a negative ShowOnlyAboveRating therefore reaches the service as given, and IsRandom and
        ' ShowLatest may both be True at once.
        Dim results() As Object = Me.Invoke("CU_getPartnerRating", New Object() {FirmaID, IsRandom, numberOfResult, ShowLatest, ShowOnlyAboveRating})
        ' The single return value is cast to CU_Partner_Rating; a missing value becomes Nothing.
        Return CType(results(0),CU_Partner_Rating)
    End Function
    
    Public Overloads Sub CU_getPartnerRatingAsync(ByVal FirmaID As String, ByVal IsRandom As Boolean, ByVal numberOfResult As Integer, ByVal ShowLatest As Boolean, ByVal ShowOnlyAboveRating As Integer)
        Me.CU_getPartnerRatingAsync(FirmaID, IsRandom, numberOfResult, ShowLatest, ShowOnlyAboveRating, Nothing)
    End Sub
    
    ''' <summary>
    ''' IsRandom and ShowLatest sit next to each other and have the same type. If their order here
    ''' differed from the synchronous method, the code would still compile, but each flag would be
    ''' sent in the other's element.
    ''' </summary>
    Public Overloads Sub CU_getPartnerRatingAsync(ByVal FirmaID As String, ByVal IsRandom As Boolean, ByVal numberOfResult As Integer, ByVal ShowLatest As Boolean, ByVal ShowOnlyAboveRating As Integer, ByVal userState As Object)
        If (Me.CU_getPartnerRatingOperationCompleted Is Nothing) Then
            Me.CU_getPartnerRatingOperationCompleted = AddressOf Me.OnCU_getPartnerRatingOperationCompleted
        End If
        Me.InvokeAsync("CU_getPartnerRating", New Object() {FirmaID, IsRandom, numberOfResult, ShowLatest, ShowOnlyAboveRating}, Me.CU_getPartnerRatingOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' When a handler is attached, this wraps the outcome of CU_getPartnerRating and raises its
    ''' completed event with the caller's userState.
    ''' </summary>
    Private Sub OnCU_getPartnerRatingOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_getPartnerRatingCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_getPartnerRatingCompleted(Me, New CU_getPartnerRatingCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This sends one FirmaID with the same header and namespaces as the other operations and
    ''' returns the CU_User_Params read from the reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Partner_AdditionalParams", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_AdditionalParams(ByVal FirmaID As String) As CU_User_Params
        ' With one parameter the array holds a single element. A FirmaID of Nothing is not
        ' rejected here and goes to the serializer as it is.
        Dim results() As Object = Me.Invoke("CU_Partner_AdditionalParams", New Object() {FirmaID})
        Return CType(results(0),CU_User_Params)
    End Function
    
    Public Overloads Sub CU_Partner_AdditionalParamsAsync(ByVal FirmaID As String)
        Me.CU_Partner_AdditionalParamsAsync(FirmaID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The delegate is created on the first call and shared by all later calls of this operation.
    ''' Only userState tells their completions apart.
    ''' </summary>
    Public Overloads Sub CU_Partner_AdditionalParamsAsync(ByVal FirmaID As String, ByVal userState As Object)
        If (Me.CU_Partner_AdditionalParamsOperationCompleted Is Nothing) Then
            Me.CU_Partner_AdditionalParamsOperationCompleted = AddressOf Me.OnCU_Partner_AdditionalParamsOperationCompleted
        End If
        Me.InvokeAsync("CU_Partner_AdditionalParams", New Object() {FirmaID}, Me.CU_Partner_AdditionalParamsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Without a handler on CU_Partner_AdditionalParamsCompleted, the result and any error of this
    ''' call are dropped.
    ''' </summary>
    Private Sub OnCU_Partner_AdditionalParamsOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Partner_AdditionalParamsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Partner_AdditionalParamsCompleted(Me, New CU_Partner_AdditionalParamsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This operation and CU_Partner_AdditionalParams both return CU_User_Params, so a change
    ''' to that type affects both results.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_User_AdditionalParams", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_User_AdditionalParams(ByVal CardID As String) As CU_User_Params
        ' CardID is the only argument and is sent as is. The reply is read into the same
        ' CU_User_Params type that the partner variant uses.
        Dim results() As Object = Me.Invoke("CU_User_AdditionalParams", New Object() {CardID})
        Return CType(results(0),CU_User_Params)
    End Function
    
    Public Overloads Sub CU_User_AdditionalParamsAsync(ByVal CardID As String)
        Me.CU_User_AdditionalParamsAsync(CardID, Nothing)
    End Sub
    
    ''' <summary>
    ''' On the first call this builds the completion delegate, then queues the request, and the
    ''' method returns before any reply arrives.
    ''' </summary>
    Public Overloads Sub CU_User_AdditionalParamsAsync(ByVal CardID As String, ByVal userState As Object)
        If (Me.CU_User_AdditionalParamsOperationCompleted Is Nothing) Then
            Me.CU_User_AdditionalParamsOperationCompleted = AddressOf Me.OnCU_User_AdditionalParamsOperationCompleted
        End If
        Me.InvokeAsync("CU_User_AdditionalParams", New Object() {CardID}, Me.CU_User_AdditionalParamsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This is called once per finished request of CU_User_AdditionalParams. It raises the event
    ''' only when a handler is attached.
    ''' </summary>
    Private Sub OnCU_User_AdditionalParamsOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_User_AdditionalParamsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_User_AdditionalParamsCompleted(Me, New CU_User_AdditionalParamsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Value is an Integer, so only whole numbers can be sent. ValueType, UseCase, Encryption
    ''' and PIN are passed through as given with no check in this proxy.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Consume_Voucher_PIN", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Consume_Voucher_PIN(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal PIN As String) As CU_Consume
        ' The seven values go into the array in parameter order. PIN is placed in it unchanged, so
        ' the proxy applies no transformation of its own and sends whatever string the caller
        ' passed.
        Dim results() As Object = Me.Invoke("CU_Consume_Voucher_PIN", New Object() {CardID, TerminalID, Value, ValueType, UseCase, Encryption, PIN})
        ' CU_Consume is the result type here, while the extended variant returns
        ' CU_Consume_Voucher_Response. The two voucher operations therefore yield results of
        ' different types.
        Return CType(results(0),CU_Consume)
    End Function
    
    Public Overloads Sub CU_Consume_Voucher_PINAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal PIN As String)
        Me.CU_Consume_Voucher_PINAsync(CardID, TerminalID, Value, ValueType, UseCase, Encryption, PIN, Nothing)
    End Sub
    
    ''' <summary>
    ''' This is the same array as in the synchronous CU_Consume_Voucher_PIN, with seven elements.
    ''' The terminal-group variant adds Terminalgroup as an eighth element after PIN.
    ''' </summary>
    Public Overloads Sub CU_Consume_Voucher_PINAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal PIN As String, ByVal userState As Object)
        If (Me.CU_Consume_Voucher_PINOperationCompleted Is Nothing) Then
            Me.CU_Consume_Voucher_PINOperationCompleted = AddressOf Me.OnCU_Consume_Voucher_PINOperationCompleted
        End If
        Me.InvokeAsync("CU_Consume_Voucher_PIN", New Object() {CardID, TerminalID, Value, ValueType, UseCase, Encryption, PIN}, Me.CU_Consume_Voucher_PINOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' When a handler is attached, this raises CU_Consume_Voucher_PINCompleted with the results
    ''' array, the error and the cancelled flag taken from the base class.
    ''' </summary>
    Private Sub OnCU_Consume_Voucher_PINOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Consume_Voucher_PINCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Consume_Voucher_PINCompleted(Me, New CU_Consume_Voucher_PINCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This sends showLogo and TerminalID and returns an array of CU_Project_Configuration, one
    ''' entry per element in the reply.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Project_Configuration_Api", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Project_Configuration_Api(ByVal showLogo As Boolean, ByVal TerminalID As String) As CU_Project_Configuration()
        ' The Boolean comes first and the String second, as in the parameter list. Since the two
        ' differ in type, a mismatch would only show in how the service reads the request.
        Dim results() As Object = Me.Invoke("CU_Project_Configuration_Api", New Object() {showLogo, TerminalID})
        ' A missing array comes back as Nothing rather than an empty one, so callers handle
        ' both cases.
        Return CType(results(0),CU_Project_Configuration())
    End Function
    
    Public Overloads Sub CU_Project_Configuration_ApiAsync(ByVal showLogo As Boolean, ByVal TerminalID As String)
        Me.CU_Project_Configuration_ApiAsync(showLogo, TerminalID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The async call sends the same two-element array as the synchronous method, and its array
    ''' result reaches the caller only through the completed event.
    ''' </summary>
    Public Overloads Sub CU_Project_Configuration_ApiAsync(ByVal showLogo As Boolean, ByVal TerminalID As String, ByVal userState As Object)
        If (Me.CU_Project_Configuration_ApiOperationCompleted Is Nothing) Then
            Me.CU_Project_Configuration_ApiOperationCompleted = AddressOf Me.OnCU_Project_Configuration_ApiOperationCompleted
        End If
        Me.InvokeAsync("CU_Project_Configuration_Api", New Object() {showLogo, TerminalID}, Me.CU_Project_Configuration_ApiOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handlers of CU_Project_Configuration_ApiCompleted receive the array inside Results. It can
    ''' be Nothing when Error or Cancelled is set.
    ''' </summary>
    Private Sub OnCU_Project_Configuration_ApiOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Project_Configuration_ApiCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Project_Configuration_ApiCompleted(Me, New CU_Project_Configuration_ApiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This operation has no parameters, so the request element is empty apart from the SOAP
    ''' header. The product codes come back as an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Get_Product_Codes", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Get_Product_Codes() As CU_Product()
        ' New Object(-1) declares an upper bound of -1, which is an array of zero elements.
        ' That matches an operation that takes no parameters.
        Dim results() As Object = Me.Invoke("CU_Get_Product_Codes", New Object(-1) {})
        ' A reply with an empty list is still a valid outcome, so callers iterating over the array
        ' need the Nothing check before the loop.
        Return CType(results(0),CU_Product())
    End Function
    
    Public Overloads Sub CU_Get_Product_CodesAsync()
        Me.CU_Get_Product_CodesAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The empty array is the only argument set this operation accepts; userState is passed on
    ''' unchanged to the completed event.
    ''' </summary>
    Public Overloads Sub CU_Get_Product_CodesAsync(ByVal userState As Object)
        If (Me.CU_Get_Product_CodesOperationCompleted Is Nothing) Then
            Me.CU_Get_Product_CodesOperationCompleted = AddressOf Me.OnCU_Get_Product_CodesOperationCompleted
        End If
        ' This must stay the same empty array as the synchronous call; any element would not
        ' match the parameterless method.
        Me.InvokeAsync("CU_Get_Product_Codes", New Object(-1) {}, Me.CU_Get_Product_CodesOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This wraps the product-code outcome and raises its completed event, or drops the outcome
    ''' when no handler is attached.
    ''' </summary>
    Private Sub OnCU_Get_Product_CodesOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Get_Product_CodesCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Get_Product_CodesCompleted(Me, New CU_Get_Product_CodesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' One identifier string selects the configuration, and the reply is read as an array of
    ''' CU_Terminal_Configuration.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Get_Terminal_Configuration", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Get_Terminal_Configuration(ByVal identifier As String) As CU_Terminal_Configuration()
        ' The identifier goes out as the single element of the array, and a value of Nothing is
        ' passed on without a check.
        Dim results() As Object = Me.Invoke("CU_Get_Terminal_Configuration", New Object() {identifier})
        Return CType(results(0),CU_Terminal_Configuration())
    End Function
    
    Public Overloads Sub CU_Get_Terminal_ConfigurationAsync(ByVal identifier As String)
        Me.CU_Get_Terminal_ConfigurationAsync(identifier, Nothing)
    End Sub
    
    ''' <summary>
    ''' Calls that reuse the same non-null userState while one is still pending are not allowed by
    ''' the base class, so callers pass a distinct object for each concurrent request.
    ''' </summary>
    Public Overloads Sub CU_Get_Terminal_ConfigurationAsync(ByVal identifier As String, ByVal userState As Object)
        If (Me.CU_Get_Terminal_ConfigurationOperationCompleted Is Nothing) Then
            Me.CU_Get_Terminal_ConfigurationOperationCompleted = AddressOf Me.OnCU_Get_Terminal_ConfigurationOperationCompleted
        End If
        Me.InvokeAsync("CU_Get_Terminal_Configuration", New Object() {identifier}, Me.CU_Get_Terminal_ConfigurationOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' When a handler is attached, this raises CU_Get_Terminal_ConfigurationCompleted with the
    ''' results array as the first argument of the typed args.
    ''' </summary>
    Private Sub OnCU_Get_Terminal_ConfigurationOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Get_Terminal_ConfigurationCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Get_Terminal_ConfigurationCompleted(Me, New CU_Get_Terminal_ConfigurationCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This takes no arguments, yet the AuthSoapHd3Value header is attached as for every other
    ''' operation here, so it must be set even for this check.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Heartbeat", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Heartbeat() As CU_Nodes()
        ' No arguments are sent, and the reply is read as an array of CU_Nodes. A transport
        ' failure shows up as an exception thrown by Invoke rather than as an empty result.
        Dim results() As Object = Me.Invoke("CU_Heartbeat", New Object(-1) {})
        Return CType(results(0),CU_Nodes())
    End Function
    
    Public Overloads Sub CU_HeartbeatAsync()
        Me.CU_HeartbeatAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion delegate is shared across all heartbeat calls, and their completions are told
    ''' apart only by userState.
    ''' </summary>
    Public Overloads Sub CU_HeartbeatAsync(ByVal userState As Object)
        If (Me.CU_HeartbeatOperationCompleted Is Nothing) Then
            Me.CU_HeartbeatOperationCompleted = AddressOf Me.OnCU_HeartbeatOperationCompleted
        End If
        Me.InvokeAsync("CU_Heartbeat", New Object(-1) {}, Me.CU_HeartbeatOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Without a handler on CU_HeartbeatCompleted, the outcome of a heartbeat call, including any
    ''' error, is dropped.
    ''' </summary>
    Private Sub OnCU_HeartbeatOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_HeartbeatCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_HeartbeatCompleted(Me, New CU_HeartbeatCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' XmlSerializer writes Encoding under the enum member's XML name, so renaming a member of
    ''' CU_Encoding changes the value the service receives.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Company_Name_TID", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Company_Name_TID(ByVal showLogo As Boolean, ByVal TerminalID As String, ByVal ProgramName As String, ByVal Encoding As CU_Encoding) As CU_Company_Name
        ' The four values, a Boolean, two Strings and a CU_Encoding, are boxed in parameter order.
        ' TerminalID and ProgramName have the same type, so swapping them would still compile.
        Dim results() As Object = Me.Invoke("CU_Company_Name_TID", New Object() {showLogo, TerminalID, ProgramName, Encoding})
        ' The reply's single value is cast to CU_Company_Name, and a missing value gives Nothing.
        Return CType(results(0),CU_Company_Name)
    End Function
    
    Public Overloads Sub CU_Company_Name_TIDAsync(ByVal showLogo As Boolean, ByVal TerminalID As String, ByVal ProgramName As String, ByVal Encoding As CU_Encoding)
        Me.CU_Company_Name_TIDAsync(showLogo, TerminalID, ProgramName, Encoding, Nothing)
    End Sub
    
    ''' <summary>
    ''' This sends the same four-element array as the synchronous CU_Company_Name_TID, in the same
    ''' order, so the two must stay aligned.
    ''' </summary>
    Public Overloads Sub CU_Company_Name_TIDAsync(ByVal showLogo As Boolean, ByVal TerminalID As String, ByVal ProgramName As String, ByVal Encoding As CU_Encoding, ByVal userState As Object)
        If (Me.CU_Company_Name_TIDOperationCompleted Is Nothing) Then
            Me.CU_Company_Name_TIDOperationCompleted = AddressOf Me.OnCU_Company_Name_TIDOperationCompleted
        End If
        Me.InvokeAsync("CU_Company_Name_TID", New Object() {showLogo, TerminalID, ProgramName, Encoding}, Me.CU_Company_Name_TIDOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' When a handler is attached, this raises CU_Company_Name_TIDCompleted with the caller's
    ''' userState so the reply can be matched to its request.
    ''' </summary>
    Private Sub OnCU_Company_Name_TIDOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Company_Name_TIDCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Company_Name_TIDCompleted(Me, New CU_Company_Name_TIDCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This parameterless call returns an array of CU_Logo, read from the reply's single return
    ''' value.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Project_Logo", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Project_Logo() As CU_Logo()
        ' As with the other parameterless operations, the array has no elements, and the header is
        ' still attached.
        Dim results() As Object = Me.Invoke("CU_Project_Logo", New Object(-1) {})
        Return CType(results(0),CU_Logo())
    End Function
    
    Public Overloads Sub CU_Project_LogoAsync()
        Me.CU_Project_LogoAsync(Nothing)
    End Sub
    
    ''' <summary>
    ''' The empty argument array and userState go to InvokeAsync, which returns at once; the logos
    ''' arrive only through CU_Project_LogoCompleted.
    ''' </summary>
    Public Overloads Sub CU_Project_LogoAsync(ByVal userState As Object)
        If (Me.CU_Project_LogoOperationCompleted Is Nothing) Then
            Me.CU_Project_LogoOperationCompleted = AddressOf Me.OnCU_Project_LogoOperationCompleted
        End If
        Me.InvokeAsync("CU_Project_Logo", New Object(-1) {}, Me.CU_Project_LogoOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This raises the logo event only when a handler is attached, and otherwise the result is
    ''' discarded.
    ''' </summary>
    Private Sub OnCU_Project_LogoOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Project_LogoCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Project_LogoCompleted(Me, New CU_Project_LogoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' CardID is the only argument, and the balance comes back as a single CU_Kontostand object
    ''' rather than an array.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Check_Balance_Virtual", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Check_Balance_Virtual(ByVal CardID As String) As CU_Kontostand
        ' Invoke blocks until the reply arrives or the timeout expires, and a SOAP fault from the
        ' service is thrown rather than returned.
        Dim results() As Object = Me.Invoke("CU_Check_Balance_Virtual", New Object() {CardID})
        Return CType(results(0),CU_Kontostand)
    End Function
    
    Public Overloads Sub CU_Check_Balance_VirtualAsync(ByVal CardID As String)
        Me.CU_Check_Balance_VirtualAsync(CardID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The delegate is created lazily on the first call and reused by every later call of this
    ''' operation, and userState is the only way to tell concurrent calls apart.
    ''' </summary>
    Public Overloads Sub CU_Check_Balance_VirtualAsync(ByVal CardID As String, ByVal userState As Object)
        If (Me.CU_Check_Balance_VirtualOperationCompleted Is Nothing) Then
            Me.CU_Check_Balance_VirtualOperationCompleted = AddressOf Me.OnCU_Check_Balance_VirtualOperationCompleted
        End If
        Me.InvokeAsync("CU_Check_Balance_Virtual", New Object() {CardID}, Me.CU_Check_Balance_VirtualOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' This wraps the balance outcome and raises CU_Check_Balance_VirtualCompleted when a handler
    ''' is attached.
    ''' </summary>
    Private Sub OnCU_Check_Balance_VirtualOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Check_Balance_VirtualCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Check_Balance_VirtualCompleted(Me, New CU_Check_Balance_VirtualCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Of the six parameters, the last four are Booleans in a fixed order. The service reads each
    ''' of them from the element named after it.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Show_CampaignDetail", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_CampaignDetail(ByVal CardID As String, ByVal CampaignID As String, ByVal showMerchant As Boolean, ByVal showCampaignParameter As Boolean, ByVal showCampaignImages As Boolean, ByVal showBalances As Boolean) As CU_CampaignDetail
        ' If showCampaignImages and showBalances were swapped in this array, the code would still
        ' compile, but each flag would be sent in the other's element. For example, True, False
        ' would request balances without images.
        Dim results() As Object = Me.Invoke("CU_Show_CampaignDetail", New Object() {CardID, CampaignID, showMerchant, showCampaignParameter, showCampaignImages, showBalances})
        ' The cast returns Nothing when the reply has no value and throws InvalidCastException
        ' when element 0 holds another type.
        Return CType(results(0),CU_CampaignDetail)
    End Function
    
End Class
