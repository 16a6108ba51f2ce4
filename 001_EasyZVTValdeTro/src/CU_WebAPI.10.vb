' Acts as a SOAP client proxy for a set of operations in the loyalty.example namespace. Each
' operation has three parts. A blocking method passes its arguments to Invoke and casts the first
' result to the declared type. Two asynchronous overloads start InvokeAsync with a completion
' delegate that is created on first use and then cached. A private routine turns the base class's
' completion data into a typed event. Every operation carries the AuthSoapHd3Value member as a
' SOAP header, so that member has to be set before any call. Handlers for a Completed event have
' to be attached before the matching asynchronous call starts, or the result is dropped.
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
    ''' Runs when a CU_GetDessertType asynchronous call finishes. It passes the results, error,
    ''' cancellation flag and caller state on unchanged through the CU_GetDessertTypeCompleted
    ''' event, so a failed call reaches handlers as a non-null Error rather than as a thrown
    ''' exception.
    ''' </summary>
    Private Sub OnCU_GetDessertTypeOperationCompleted(ByVal arg As Object)
        ' CU_GetDessertTypeCompletedEvent is the hidden delegate field that Visual Basic creates
        ' for the event. It is Nothing while no handler is attached, and in that case the outcome
        ' is discarded without building any event arguments.
        If (Not (Me.CU_GetDessertTypeCompletedEvent) Is Nothing) Then
            ' The parameter is typed Object to fit the base class's callback signature.
            ' InvokeAsync hands this callback an InvokeCompletedEventArgs, which is why the
            ' narrowing cast holds.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_GetDessertTypeCompleted(Me, New CU_GetDessertTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' SoapHeaderAttribute writes the value of the AuthSoapHd3Value member into the request's SOAP
    ''' header. The SoapAction and both namespaces must match the service contract exactly. With
    ''' Wrapped style, SystemID and FirmaID are placed inside a single element named after the
    ''' operation.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_GetDrinkType", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_GetDrinkType(ByVal SystemID As String, ByVal FirmaID As String) As CU_Bot_PizzaType()
        ' Invoke blocks until the response arrives and matches the array to this method's
        ' parameters by position, so SystemID must stay ahead of FirmaID. A SOAP fault or a
        ' transport failure is thrown from here rather than returned.
        Dim results() As Object = Me.Invoke("CU_GetDrinkType", New Object() {SystemID, FirmaID})
        ' results(0) holds the deserialized return value, an array of CU_Bot_PizzaType. It may be
        ' Nothing when the response carries no items, so callers should check it before indexing.
        Return CType(results(0),CU_Bot_PizzaType())
    End Function
    
    ''' <summary>
    ''' Starts the call with Nothing as the caller state, so handlers cannot use UserState to tell
    ''' concurrent calls of this operation apart.
    ''' </summary>
    Public Overloads Sub CU_GetDrinkTypeAsync(ByVal SystemID As String, ByVal FirmaID As String)
        Me.CU_GetDrinkTypeAsync(SystemID, FirmaID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Returns at once, and the outcome arrives later through CU_GetDrinkTypeCompleted. userState
    ''' is carried through untouched to the event arguments, which is how a caller matches several
    ''' outstanding requests to their responses.
    ''' </summary>
    Public Overloads Sub CU_GetDrinkTypeAsync(ByVal SystemID As String, ByVal FirmaID As String, ByVal userState As Object)
        ' The callback delegate is built on the first asynchronous call and kept in a field, so
        ' every later call of this operation reuses the same instance.
        If (Me.CU_GetDrinkTypeOperationCompleted Is Nothing) Then
            Me.CU_GetDrinkTypeOperationCompleted = AddressOf Me.OnCU_GetDrinkTypeOperationCompleted
        End If
        ' This array must list the same values in the same order as the blocking method, because
        ' both are matched by position to the CU_GetDrinkType signature.
        Me.InvokeAsync("CU_GetDrinkType", New Object() {SystemID, FirmaID}, Me.CU_GetDrinkTypeOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine registered by CU_GetDrinkTypeAsync. It runs once for each call, whether
    ''' the call finished, failed or was cancelled.
    ''' </summary>
    Private Sub OnCU_GetDrinkTypeOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_GetDrinkTypeCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The raw Results array is passed on as it is; the typed event-argument class decides
            ' how the value is exposed to handlers.
            RaiseEvent CU_GetDrinkTypeCompleted(Me, New CU_GetDrinkTypeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Eleven values go out: seven strings followed by four Boolean flags. Only CardID is marked
    ''' nullable, so a Nothing CardID is sent as an explicit nil element, while the other strings
    ''' left as Nothing are simply omitted from the message.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_ListOf_Payment_Method", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_ListOf_Payment_Method(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, ByVal CardNo As String, ByVal Expiry As String, ByVal IBAN As String, ByVal BIC As String, ByVal AlipayID As String, ByVal GUID As String, ByVal isPreferred As Boolean, ByVal isEncrypted As Boolean, ByVal showInactive As Boolean, ByVal showCardImage As Boolean) As CU_List_Payment_Method
        ' Positions, worked through: CardID is index 0, GUID is index 6 and showCardImage is index
        ' 10. The flags are boxed into the Object array, so inserting a parameter anywhere shifts
        ' every later value onto the wrong element.
        Dim results() As Object = Me.Invoke("CU_ListOf_Payment_Method", New Object() {CardID, CardNo, Expiry, IBAN, BIC, AlipayID, GUID, isPreferred, isEncrypted, showInactive, showCardImage})
        ' Unlike the array-returning operations in this class, the response is a single
        ' CU_List_Payment_Method object.
        Return CType(results(0),CU_List_Payment_Method)
    End Function
    
    ''' <summary>
    ''' Forwards all eleven values to the full overload, adding Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_ListOf_Payment_MethodAsync(ByVal CardID As String, ByVal CardNo As String, ByVal Expiry As String, ByVal IBAN As String, ByVal BIC As String, ByVal AlipayID As String, ByVal GUID As String, ByVal isPreferred As Boolean, ByVal isEncrypted As Boolean, ByVal showInactive As Boolean, ByVal showCardImage As Boolean)
        Me.CU_ListOf_Payment_MethodAsync(CardID, CardNo, Expiry, IBAN, BIC, AlipayID, GUID, isPreferred, isEncrypted, showInactive, showCardImage, Nothing)
    End Sub
    
    ''' <summary>
    ''' Uses the same cached-callback setup and positional list as the blocking form, and reports
    ''' the result through CU_ListOf_Payment_MethodCompleted.
    ''' </summary>
    Public Overloads Sub CU_ListOf_Payment_MethodAsync(ByVal CardID As String, ByVal CardNo As String, ByVal Expiry As String, ByVal IBAN As String, ByVal BIC As String, ByVal AlipayID As String, ByVal GUID As String, ByVal isPreferred As Boolean, ByVal isEncrypted As Boolean, ByVal showInactive As Boolean, ByVal showCardImage As Boolean, ByVal userState As Object)
        If (Me.CU_ListOf_Payment_MethodOperationCompleted Is Nothing) Then
            Me.CU_ListOf_Payment_MethodOperationCompleted = AddressOf Me.OnCU_ListOf_Payment_MethodOperationCompleted
        End If
        Me.InvokeAsync("CU_ListOf_Payment_Method", New Object() {CardID, CardNo, Expiry, IBAN, BIC, AlipayID, GUID, isPreferred, isEncrypted, showInactive, showCardImage}, Me.CU_ListOf_Payment_MethodOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_ListOf_Payment_MethodOperationCompleted(ByVal arg As Object)
        ' With no subscriber to CU_ListOf_Payment_MethodCompleted, the finished call is ignored,
        ' including any Error. Failures of calls started without a handler therefore go unseen.
        If (Not (Me.CU_ListOf_Payment_MethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_ListOf_Payment_MethodCompleted(Me, New CU_ListOf_Payment_MethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes only CardID, sent as a nil element when it is Nothing, and returns a single
    ''' CU_ListAutoUpdate object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_List_UpdateAccount", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_List_UpdateAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String) As CU_ListAutoUpdate
        ' One-element argument array, with CardID at index 0.
        Dim results() As Object = Me.Invoke("CU_List_UpdateAccount", New Object() {CardID})
        Return CType(results(0),CU_ListAutoUpdate)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_List_UpdateAccountAsync(ByVal CardID As String)
        Me.CU_List_UpdateAccountAsync(CardID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Has the same single CardID argument as the blocking method; the result is delivered by
    ''' CU_List_UpdateAccountCompleted.
    ''' </summary>
    Public Overloads Sub CU_List_UpdateAccountAsync(ByVal CardID As String, ByVal userState As Object)
        If (Me.CU_List_UpdateAccountOperationCompleted Is Nothing) Then
            Me.CU_List_UpdateAccountOperationCompleted = AddressOf Me.OnCU_List_UpdateAccountOperationCompleted
        End If
        Me.InvokeAsync("CU_List_UpdateAccount", New Object() {CardID}, Me.CU_List_UpdateAccountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Routes the finished CU_List_UpdateAccount call to its typed event, and only does so when a
    ''' handler is attached.
    ''' </summary>
    Private Sub OnCU_List_UpdateAccountOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_List_UpdateAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_List_UpdateAccountCompleted(Me, New CU_List_UpdateAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Sends CardID, two Decimal amounts, an activation flag and PIN. XmlSerializer writes Decimal
    ''' values as xsd:decimal text, so amounts keep their exact digits and never pass through
    ''' floating point. The PIN travels in the message body, separately from the header.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Auto_UpdateAccount", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Auto_UpdateAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, ByVal MinAmount As Decimal, ByVal LoadAmount As Decimal, ByVal isActive As Boolean, ByVal PIN As String) As CU_BaseResponse
        ' MinAmount comes before LoadAmount in the array. Because both are Decimal, swapping them
        ' would still serialize without error, so their order has to be checked against the
        ' signature by eye.
        Dim results() As Object = Me.Invoke("CU_Auto_UpdateAccount", New Object() {CardID, MinAmount, LoadAmount, isActive, PIN})
        ' Returns CU_BaseResponse, the same result type that CU_Single_UpdateAccount returns.
        Return CType(results(0),CU_BaseResponse)
    End Function
    
    ''' <summary>
    ''' Forwards the five values with Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_Auto_UpdateAccountAsync(ByVal CardID As String, ByVal MinAmount As Decimal, ByVal LoadAmount As Decimal, ByVal isActive As Boolean, ByVal PIN As String)
        Me.CU_Auto_UpdateAccountAsync(CardID, MinAmount, LoadAmount, isActive, PIN, Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback field is set once and reused, and the five values keep the same positions as in
    ''' the blocking call.
    ''' </summary>
    Public Overloads Sub CU_Auto_UpdateAccountAsync(ByVal CardID As String, ByVal MinAmount As Decimal, ByVal LoadAmount As Decimal, ByVal isActive As Boolean, ByVal PIN As String, ByVal userState As Object)
        If (Me.CU_Auto_UpdateAccountOperationCompleted Is Nothing) Then
            Me.CU_Auto_UpdateAccountOperationCompleted = AddressOf Me.OnCU_Auto_UpdateAccountOperationCompleted
        End If
        Me.InvokeAsync("CU_Auto_UpdateAccount", New Object() {CardID, MinAmount, LoadAmount, isActive, PIN}, Me.CU_Auto_UpdateAccountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_Auto_UpdateAccountCompleted only when a handler is attached; otherwise the
    ''' response is dropped.
    ''' </summary>
    Private Sub OnCU_Auto_UpdateAccountOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Auto_UpdateAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Auto_UpdateAccountCompleted(Me, New CU_Auto_UpdateAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Single-load form: CardID, one Decimal LoadAmount and PIN. Unlike CU_Auto_UpdateAccount, it
    ''' has no MinAmount or isActive.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Single_UpdateAccount", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Single_UpdateAccount(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, ByVal LoadAmount As Decimal, ByVal PIN As String) As CU_BaseResponse
        ' Worked example: a load of 25.00 gives the array {CardID, 25.00D, PIN}, with the amount
        ' at index 1.
        Dim results() As Object = Me.Invoke("CU_Single_UpdateAccount", New Object() {CardID, LoadAmount, PIN})
        Return CType(results(0),CU_BaseResponse)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_Single_UpdateAccountAsync(ByVal CardID As String, ByVal LoadAmount As Decimal, ByVal PIN As String)
        Me.CU_Single_UpdateAccountAsync(CardID, LoadAmount, PIN, Nothing)
    End Sub
    
    ''' <summary>
    ''' The outcome arrives through CU_Single_UpdateAccountCompleted, with userState echoed back.
    ''' </summary>
    Public Overloads Sub CU_Single_UpdateAccountAsync(ByVal CardID As String, ByVal LoadAmount As Decimal, ByVal PIN As String, ByVal userState As Object)
        If (Me.CU_Single_UpdateAccountOperationCompleted Is Nothing) Then
            Me.CU_Single_UpdateAccountOperationCompleted = AddressOf Me.OnCU_Single_UpdateAccountOperationCompleted
        End If
        Me.InvokeAsync("CU_Single_UpdateAccount", New Object() {CardID, LoadAmount, PIN}, Me.CU_Single_UpdateAccountOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for CU_Single_UpdateAccountAsync; it skips the work entirely when there
    ''' are no subscribers.
    ''' </summary>
    Private Sub OnCU_Single_UpdateAccountOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Single_UpdateAccountCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Single_UpdateAccountCompleted(Me, New CU_Single_UpdateAccountCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Twelve values go out. The expiry is split into two strings, TwoDigitExpiryMonth and
    ''' TwoDigitExpiryYear, whereas CU_ListOf_Payment_Method takes a single Expiry string.
    ''' PaymentType is a CU_Payment_Type value at index 4.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Change_Payment_Method", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Change_Payment_Method(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, ByVal CardNo As String, ByVal TwoDigitExpiryMonth As String, ByVal TwoDigitExpiryYear As String, ByVal PaymentType As CU_Payment_Type, ByVal IBAN As String, ByVal BIC As String, ByVal GUID As String, ByVal AliPayID As String, ByVal isPreferred As Boolean, ByVal isEncrypted As Boolean, ByVal isActive As Boolean) As CU_Add_Modify_Payment_Method
        ' The order here differs from CU_ListOf_Payment_Method: GUID is at index 7 and AliPayID at
        ' index 8, while the list call sends AlipayID before GUID. Argument lists therefore cannot
        ' be copied between the two calls.
        Dim results() As Object = Me.Invoke("CU_Change_Payment_Method", New Object() {CardID, CardNo, TwoDigitExpiryMonth, TwoDigitExpiryYear, PaymentType, IBAN, BIC, GUID, AliPayID, isPreferred, isEncrypted, isActive})
        ' The result is one CU_Add_Modify_Payment_Method object.
        Return CType(results(0),CU_Add_Modify_Payment_Method)
    End Function
    
    ''' <summary>
    ''' Forwards the twelve values with Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_Change_Payment_MethodAsync(ByVal CardID As String, ByVal CardNo As String, ByVal TwoDigitExpiryMonth As String, ByVal TwoDigitExpiryYear As String, ByVal PaymentType As CU_Payment_Type, ByVal IBAN As String, ByVal BIC As String, ByVal GUID As String, ByVal AliPayID As String, ByVal isPreferred As Boolean, ByVal isEncrypted As Boolean, ByVal isActive As Boolean)
        Me.CU_Change_Payment_MethodAsync(CardID, CardNo, TwoDigitExpiryMonth, TwoDigitExpiryYear, PaymentType, IBAN, BIC, GUID, AliPayID, isPreferred, isEncrypted, isActive, Nothing)
    End Sub
    
    ''' <summary>
    ''' Keeps the same twelve-value order as the blocking call and reports through
    ''' CU_Change_Payment_MethodCompleted.
    ''' </summary>
    Public Overloads Sub CU_Change_Payment_MethodAsync(ByVal CardID As String, ByVal CardNo As String, ByVal TwoDigitExpiryMonth As String, ByVal TwoDigitExpiryYear As String, ByVal PaymentType As CU_Payment_Type, ByVal IBAN As String, ByVal BIC As String, ByVal GUID As String, ByVal AliPayID As String, ByVal isPreferred As Boolean, ByVal isEncrypted As Boolean, ByVal isActive As Boolean, ByVal userState As Object)
        If (Me.CU_Change_Payment_MethodOperationCompleted Is Nothing) Then
            Me.CU_Change_Payment_MethodOperationCompleted = AddressOf Me.OnCU_Change_Payment_MethodOperationCompleted
        End If
        Me.InvokeAsync("CU_Change_Payment_Method", New Object() {CardID, CardNo, TwoDigitExpiryMonth, TwoDigitExpiryYear, PaymentType, IBAN, BIC, GUID, AliPayID, isPreferred, isEncrypted, isActive}, Me.CU_Change_Payment_MethodOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Wraps the finished call in CU_Change_Payment_MethodCompletedEventArgs when a handler is
    ''' attached.
    ''' </summary>
    Private Sub OnCU_Change_Payment_MethodOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Change_Payment_MethodCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Change_Payment_MethodCompleted(Me, New CU_Change_Payment_MethodCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes a TerminalID and a CU_EndOfDay_Range object, which is serialized as a nested element.
    ''' Returns an array of CU_EndOfDay.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_EndOfDayMessage", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_EndOfDayMessage(ByVal TerminalID As String, ByVal EndOfDay As CU_EndOfDay_Range) As CU_EndOfDay()
        ' TerminalID is at index 0 and the range object at index 1.
        Dim results() As Object = Me.Invoke("CU_EndOfDayMessage", New Object() {TerminalID, EndOfDay})
        Return CType(results(0),CU_EndOfDay())
    End Function
    
    Public Overloads Sub CU_EndOfDayMessageAsync(ByVal TerminalID As String, ByVal EndOfDay As CU_EndOfDay_Range)
        Me.CU_EndOfDayMessageAsync(TerminalID, EndOfDay, Nothing)
    End Sub
    
    ''' <summary>
    ''' Has the same argument shape as CU_EndOfDayMessageProgramAsync but its own callback field and
    ''' event, so completions of the two operations never cross.
    ''' </summary>
    Public Overloads Sub CU_EndOfDayMessageAsync(ByVal TerminalID As String, ByVal EndOfDay As CU_EndOfDay_Range, ByVal userState As Object)
        If (Me.CU_EndOfDayMessageOperationCompleted Is Nothing) Then
            Me.CU_EndOfDayMessageOperationCompleted = AddressOf Me.OnCU_EndOfDayMessageOperationCompleted
        End If
        Me.InvokeAsync("CU_EndOfDayMessage", New Object() {TerminalID, EndOfDay}, Me.CU_EndOfDayMessageOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_EndOfDayMessageCompleted with the raw results when a handler is attached.
    ''' </summary>
    Private Sub OnCU_EndOfDayMessageOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_EndOfDayMessageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_EndOfDayMessageCompleted(Me, New CU_EndOfDayMessageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' This operation takes no parameters, but the AuthSoapHd3Value header is still attached to the
    ''' request.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_CheckServerTimeAPI", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_CheckServerTimeAPI() As CU_CheckServerTime
        ' New Object(-1) {} declares an array whose upper bound is -1, which means zero elements,
        ' matching the empty parameter list.
        Dim results() As Object = Me.Invoke("CU_CheckServerTimeAPI", New Object(-1) {})
        ' results(0) is the single CU_CheckServerTime object returned by the service.
        Return CType(results(0),CU_CheckServerTime)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_CheckServerTimeAPIAsync()
        Me.CU_CheckServerTimeAPIAsync(Nothing)
    End Sub
    
    Public Overloads Sub CU_CheckServerTimeAPIAsync(ByVal userState As Object)
        If (Me.CU_CheckServerTimeAPIOperationCompleted Is Nothing) Then
            Me.CU_CheckServerTimeAPIOperationCompleted = AddressOf Me.OnCU_CheckServerTimeAPIOperationCompleted
        End If
        ' The same empty array is passed here, so the request body holds only the wrapper element.
        Me.InvokeAsync("CU_CheckServerTimeAPI", New Object(-1) {}, Me.CU_CheckServerTimeAPIOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for the parameterless server-time call.
    ''' </summary>
    Private Sub OnCU_CheckServerTimeAPIOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_CheckServerTimeAPICompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_CheckServerTimeAPICompleted(Me, New CU_CheckServerTimeAPICompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes the same inputs as CU_EndOfDayMessage but returns an array of CU_EndOfDayPrograms.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_EndOfDayMessageProgram", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_EndOfDayMessageProgram(ByVal TerminalID As String, ByVal EndOfDay As CU_EndOfDay_Range) As CU_EndOfDayPrograms()
        ' TerminalID is at index 0 and EndOfDay at index 1, the same layout as CU_EndOfDayMessage.
        Dim results() As Object = Me.Invoke("CU_EndOfDayMessageProgram", New Object() {TerminalID, EndOfDay})
        Return CType(results(0),CU_EndOfDayPrograms())
    End Function
    
    Public Overloads Sub CU_EndOfDayMessageProgramAsync(ByVal TerminalID As String, ByVal EndOfDay As CU_EndOfDay_Range)
        Me.CU_EndOfDayMessageProgramAsync(TerminalID, EndOfDay, Nothing)
    End Sub
    
    ''' <summary>
    ''' The completion delegate is stored in its own field, separate from the CU_EndOfDayMessage
    ''' one.
    ''' </summary>
    Public Overloads Sub CU_EndOfDayMessageProgramAsync(ByVal TerminalID As String, ByVal EndOfDay As CU_EndOfDay_Range, ByVal userState As Object)
        If (Me.CU_EndOfDayMessageProgramOperationCompleted Is Nothing) Then
            Me.CU_EndOfDayMessageProgramOperationCompleted = AddressOf Me.OnCU_EndOfDayMessageProgramOperationCompleted
        End If
        Me.InvokeAsync("CU_EndOfDayMessageProgram", New Object() {TerminalID, EndOfDay}, Me.CU_EndOfDayMessageProgramOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_EndOfDayMessageProgramCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnCU_EndOfDayMessageProgramOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_EndOfDayMessageProgramCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_EndOfDayMessageProgramCompleted(Me, New CU_EndOfDayMessageProgramCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Looks a partner up by CompanyID, passed here as a String, whereas CU_AddCards takes
    ''' CompanyID as an Integer. Returns a single CU_Partner.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_PartnerDetail", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PartnerDetail(ByVal CompanyID As String) As CU_Partner
        ' Single argument, CompanyID, at index 0.
        Dim results() As Object = Me.Invoke("CU_PartnerDetail", New Object() {CompanyID})
        Return CType(results(0),CU_Partner)
    End Function
    
    Public Overloads Sub CU_PartnerDetailAsync(ByVal CompanyID As String)
        Me.CU_PartnerDetailAsync(CompanyID, Nothing)
    End Sub
    
    ''' <summary>
    ''' Reports the result through CU_PartnerDetailCompleted, with userState echoed back.
    ''' </summary>
    Public Overloads Sub CU_PartnerDetailAsync(ByVal CompanyID As String, ByVal userState As Object)
        If (Me.CU_PartnerDetailOperationCompleted Is Nothing) Then
            Me.CU_PartnerDetailOperationCompleted = AddressOf Me.OnCU_PartnerDetailOperationCompleted
        End If
        Me.InvokeAsync("CU_PartnerDetail", New Object() {CompanyID}, Me.CU_PartnerDetailOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_PartnerDetailOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_PartnerDetailCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_PartnerDetailCompleted(Me, New CU_PartnerDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Takes four search strings and a Boolean SoundEx switch, passed last at index 4. None of the
    ''' strings is marked nullable, so any left as Nothing are omitted from the request. Returns an
    ''' array of CU_Partner.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_Partner_List", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_List(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal SoundEx As Boolean) As CU_Partner()
        ' The order is CompanyName, ZipCode, City, Ext_ID, SoundEx; swapping two of the strings
        ' would still compile and serialize.
        Dim results() As Object = Me.Invoke("CU_Partner_List", New Object() {CompanyName, ZipCode, City, Ext_ID, SoundEx})
        Return CType(results(0),CU_Partner())
    End Function
    
    Public Overloads Sub CU_Partner_ListAsync(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal SoundEx As Boolean)
        Me.CU_Partner_ListAsync(CompanyName, ZipCode, City, Ext_ID, SoundEx, Nothing)
    End Sub
    
    ''' <summary>
    ''' Cached callback setup, with the same five-value order as the blocking call.
    ''' </summary>
    Public Overloads Sub CU_Partner_ListAsync(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal SoundEx As Boolean, ByVal userState As Object)
        If (Me.CU_Partner_ListOperationCompleted Is Nothing) Then
            Me.CU_Partner_ListOperationCompleted = AddressOf Me.OnCU_Partner_ListOperationCompleted
        End If
        Me.InvokeAsync("CU_Partner_List", New Object() {CompanyName, ZipCode, City, Ext_ID, SoundEx}, Me.CU_Partner_ListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_Partner_ListCompleted when a handler is attached.
    ''' </summary>
    Private Sub OnCU_Partner_ListOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_Partner_ListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_Partner_ListCompleted(Me, New CU_Partner_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' The five leading strings are all nullable and go out as nil elements when Nothing. Interest
    ''' and Category are written as repeated sibling elements with no wrapper: an array of three
    ''' interests yields three Interest elements, and a Nothing or empty array yields none.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_User_List_Val", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_User_List_Val(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal PreName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Name As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal City As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Zip As String, <System.Xml.Serialization.XmlElementAttribute("Interest")> ByVal Interest() As String, <System.Xml.Serialization.XmlElementAttribute("Category")> ByVal Category() As String, ByVal ClusterID As Integer) As CU_User_List()
        ' ClusterID is an Integer at index 7. As a value type it is always written, so a value of
        ' 0 goes out as 0 rather than being left out.
        Dim results() As Object = Me.Invoke("CU_User_List_Val", New Object() {CardID, PreName, Name, City, Zip, Interest, Category, ClusterID})
        ' The result is an array of CU_User_List.
        Return CType(results(0),CU_User_List())
    End Function
    
    ''' <summary>
    ''' Forwards the eight values, arrays included, with Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_User_List_ValAsync(ByVal CardID As String, ByVal PreName As String, ByVal Name As String, ByVal City As String, ByVal Zip As String, ByVal Interest() As String, ByVal Category() As String, ByVal ClusterID As Integer)
        Me.CU_User_List_ValAsync(CardID, PreName, Name, City, Zip, Interest, Category, ClusterID, Nothing)
    End Sub
    
    ''' <summary>
    ''' The arrays are placed into the Object array as references, so changing them before the
    ''' request is serialized would change what gets sent.
    ''' </summary>
    Public Overloads Sub CU_User_List_ValAsync(ByVal CardID As String, ByVal PreName As String, ByVal Name As String, ByVal City As String, ByVal Zip As String, ByVal Interest() As String, ByVal Category() As String, ByVal ClusterID As Integer, ByVal userState As Object)
        If (Me.CU_User_List_ValOperationCompleted Is Nothing) Then
            Me.CU_User_List_ValOperationCompleted = AddressOf Me.OnCU_User_List_ValOperationCompleted
        End If
        Me.InvokeAsync("CU_User_List_Val", New Object() {CardID, PreName, Name, City, Zip, Interest, Category, ClusterID}, Me.CU_User_List_ValOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Raises CU_User_List_ValCompleted only when a handler is attached.
    ''' </summary>
    Private Sub OnCU_User_List_ValOperationCompleted(ByVal arg As Object)
        If (Not (Me.CU_User_List_ValCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            RaiseEvent CU_User_List_ValCompleted(Me, New CU_User_List_ValCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    ''' <summary>
    ''' Five values: numberOfCards, the Integer CompanyID, createPassword, passwordLength and
    ''' PasswordCase of type CU_Password_Type. The result is a single CU_Add_Cards object.
    ''' </summary>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.example/CU_AddCards", RequestNamespace:="https://loyalty.example", ResponseNamespace:="https://loyalty.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_AddCards(ByVal numberOfCards As Integer, ByVal CompanyID As Integer, ByVal createPassword As Boolean, ByVal passwordLength As Integer, ByVal PasswordCase As CU_Password_Type) As CU_Add_Cards
        ' Worked order: a request for 10 cards with 8-character passwords is {10, CompanyID, True,
        ' 8, PasswordCase}, with passwordLength at index 3.
        Dim results() As Object = Me.Invoke("CU_AddCards", New Object() {numberOfCards, CompanyID, createPassword, passwordLength, PasswordCase})
        Return CType(results(0),CU_Add_Cards)
    End Function
    
    ''' <summary>
    ''' Passes Nothing as the caller state.
    ''' </summary>
    Public Overloads Sub CU_AddCardsAsync(ByVal numberOfCards As Integer, ByVal CompanyID As Integer, ByVal createPassword As Boolean, ByVal passwordLength As Integer, ByVal PasswordCase As CU_Password_Type)
        Me.CU_AddCardsAsync(numberOfCards, CompanyID, createPassword, passwordLength, PasswordCase, Nothing)
    End Sub
    
    ''' <summary>
    ''' The callback field is filled from OnCU_AddCardsOperationCompleted on the first call and
    ''' reused afterwards; the five values keep the positions of the blocking call.
    ''' </summary>
    Public Overloads Sub CU_AddCardsAsync(ByVal numberOfCards As Integer, ByVal CompanyID As Integer, ByVal createPassword As Boolean, ByVal passwordLength As Integer, ByVal PasswordCase As CU_Password_Type, ByVal userState As Object)
        If (Me.CU_AddCardsOperationCompleted Is Nothing) Then
            Me.CU_AddCardsOperationCompleted = AddressOf Me.OnCU_AddCardsOperationCompleted
        End If
        Me.InvokeAsync("CU_AddCards", New Object() {numberOfCards, CompanyID, createPassword, passwordLength, PasswordCase}, Me.CU_AddCardsOperationCompleted, userState)
    End Sub
    
End Class
