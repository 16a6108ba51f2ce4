' Wraps a remote card, points and purchase service in a client proxy. Each operation has a
' blocking method that calls Invoke and casts the first result, plus Async overloads that call
' InvokeAsync and report back through a matching Completed event. The short Async overload passes
' Nothing as userState to the long one. The long one lazily caches a callback delegate in an
' instance field and hands it to InvokeAsync. When the call ends, that callback unwraps
' InvokeCompletedEventArgs and raises the event only if a handler is attached. The blocking
' methods are marked to send the member named AuthSoapHd3Value as a SOAP header, and AuthSoapHd3
' is a header type with provider, password and open extra attributes.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event CU_Add_Modify_PartnerParamsCompleted As CU_Add_Modify_PartnerParamsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Transfer_CardCompleted As CU_Transfer_CardCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Check_BalanceCompleted As CU_Check_BalanceCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Check_Balance_MultiCompleted As CU_Check_Balance_MultiCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Check_Balance_ArrayCompleted As CU_Check_Balance_ArrayCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Check_Balance_MultiExpiryCompleted As CU_Check_Balance_MultiExpiryCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Modify_PointsCompleted As CU_Modify_PointsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_PurchaseCompleted As CU_Add_PurchaseCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_BonusCompleted As CU_Add_BonusCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_PurchaseShopCompleted As CU_Add_PurchaseShopCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_EncryptStringCompleted As CU_EncryptStringCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_DecryptStringCompleted As CU_DecryptStringCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Change_CardCompleted As CU_Change_CardCompletedEventHandler
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Modify_PartnerParamsAsync(ByVal CompanyID As Integer, ByVal CompanyName As String, ByVal active As Integer, ByVal InternalID As String, ByVal BusinessSector() As String, ByVal PhoneNumer As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal Country As String, ByVal Language As String, ByVal ReceiveStats As Boolean, ByVal ShowPartner As Boolean, ByVal ReceiveInvoice As Boolean, ByVal ChargeTX As Boolean, ByVal CompanyEmail As String, ByVal Web As String, ByVal BankName As String, ByVal IBAN As String, ByVal BIC As String, ByVal latitude As Double, ByVal longitute As Double, ByVal CompanyNameOnInvoice As String, ByVal CompanyContactPersonOnInvoice As String, ByVal InvoiceStreet As String, ByVal InvoiceZIP As String, ByVal InvoiceCity As String, ByVal InvoiceMail As String, ByVal VATID As String, ByVal logo() As Byte, ByVal Payment As PaymentType, ByVal Category() As String, ByVal Admin_User As CU_Add_Modify_Partner_User, ByVal RuleSET As String, ByVal AdditionalData() As String, ByVal userState As Object)
        ' The completion delegate is created once per proxy instance and then reused. Every
        ' pending partner-parameter call on this instance shares it, so userState is the only
        ' thing that tells their completions apart.
        If (Me.CU_Add_Modify_PartnerParamsOperationCompleted Is Nothing) Then
            ' The framework later calls this delegate with an InvokeCompletedEventArgs, posted to
            ' the synchronization context that was current when the call started. In a UI
            ' application the handler therefore runs on the thread that started the call.
            Me.CU_Add_Modify_PartnerParamsOperationCompleted = AddressOf Me.OnCU_Add_Modify_PartnerParamsOperationCompleted
        End If
        ' The array order must match the parameter order of the service method with this name,
        ' because values map to request elements by position. Swapping latitude and longitute,
        ' both Double, would compile and still send each value under the other's element. The logo
        ' Byte() is written as base64 text by the XML serializer.
        Me.InvokeAsync("CU_Add_Modify_PartnerParams", New Object() {CompanyID, CompanyName, active, InternalID, BusinessSector, PhoneNumer, Street, ZIP, City, Country, Language, ReceiveStats, ShowPartner, ReceiveInvoice, ChargeTX, CompanyEmail, Web, BankName, IBAN, BIC, latitude, longitute, CompanyNameOnInvoice, CompanyContactPersonOnInvoice, InvoiceStreet, InvoiceZIP, InvoiceCity, InvoiceMail, VATID, logo, Payment, Category, Admin_User, RuleSET, AdditionalData}, Me.CU_Add_Modify_PartnerParamsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs once per asynchronous partner call, whether it succeeded, faulted or was cancelled. The
    ''' outcome arrives boxed as Object.
    ''' </summary>
    Private Sub OnCU_Add_Modify_PartnerParamsOperationCompleted(ByVal arg As Object)
        ' CU_Add_Modify_PartnerParamsCompletedEvent is the backing field Visual Basic creates for
        ' the event. When no handler is attached, the event arguments are never built and the
        ' reply is dropped.
        If (Not (Me.CU_Add_Modify_PartnerParamsCompletedEvent) Is Nothing) Then
            ' Only InvokeAsync hands this delegate its argument, so the narrowing cast matches the
            ' type that the framework posts.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are forwarded as they are. A handler should
            ' check Error and Cancelled before using the result, and compare UserState to tell
            ' overlapping calls apart.
            RaiseEvent CU_Add_Modify_PartnerParamsCompleted(Me, New CU_Add_Modify_PartnerParamsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Transfer_Card", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Transfer_Card(ByVal OldCardID As String, ByVal NewCardID As String, ByVal Encryption As String) As CU_Card
        ' Invoke blocks until the reply arrives. It looks up the request layout by this name
        ' string together with the method's SOAP attributes, so the string must stay equal to the
        ' method name. A service fault surfaces as a thrown SoapException, not as a result.
        Dim results() As Object = Me.Invoke("CU_Transfer_Card", New Object() {OldCardID, NewCardID, Encryption})
        ' Element 0 of the returned array holds the operation's return value. This operation has
        ' no ByRef parameters, so no further elements follow.
        Return CType(results(0),CU_Card)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Transfer_CardAsync(ByVal OldCardID As String, ByVal NewCardID As String, ByVal Encryption As String)
        ' With Nothing as userState, overlapping transfers raise indistinguishable completions.
        ' Callers that run several at once need the four-argument overload.
        Me.CU_Transfer_CardAsync(OldCardID, NewCardID, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Transfer_CardAsync(ByVal OldCardID As String, ByVal NewCardID As String, ByVal Encryption As String, ByVal userState As Object)
        ' The delegate is lazily initialised here rather than in a constructor, so the first
        ' asynchronous transfer pays for creating it.
        If (Me.CU_Transfer_CardOperationCompleted Is Nothing) Then
            Me.CU_Transfer_CardOperationCompleted = AddressOf Me.OnCU_Transfer_CardOperationCompleted
        End If
        ' OldCardID, NewCardID and Encryption go in that order. InvokeAsync returns at once, and
        ' the reply comes later through OnCU_Transfer_CardOperationCompleted.
        Me.InvokeAsync("CU_Transfer_Card", New Object() {OldCardID, NewCardID, Encryption}, Me.CU_Transfer_CardOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback for asynchronous transfers; it receives the framework's completion object for one
    ''' finished call.
    ''' </summary>
    Private Sub OnCU_Transfer_CardOperationCompleted(ByVal arg As Object)
        ' Without a subscriber to CU_Transfer_CardCompleted, the returned card data is discarded
        ' here.
        If (Not (Me.CU_Transfer_CardCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The Results array is handed over whole, and a failed call carries Nothing results
            ' with Error set.
            RaiseEvent CU_Transfer_CardCompleted(Me, New CU_Transfer_CardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Check_Balance", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Check_Balance(ByVal CardID As String, ByVal TerminalID As String) As CU_Guthaben
        ' CardID comes first and TerminalID second; the service receives them under the wrapped
        ' element for CU_Check_Balance.
        Dim results() As Object = Me.Invoke("CU_Check_Balance", New Object() {CardID, TerminalID})
        ' The cast to CU_Guthaben only rebinds the reference. The XML serializer has already built
        ' the object from the response body.
        Return CType(results(0),CU_Guthaben)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Check_BalanceAsync(ByVal CardID As String, ByVal TerminalID As String)
        ' Convenience overload: the balance query completes with UserState Nothing.
        Me.CU_Check_BalanceAsync(CardID, TerminalID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Check_BalanceAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal userState As Object)
        ' The same check-then-assign step appears in every Async overload, so each operation keeps
        ' its own delegate field.
        If (Me.CU_Check_BalanceOperationCompleted Is Nothing) Then
            Me.CU_Check_BalanceOperationCompleted = AddressOf Me.OnCU_Check_BalanceOperationCompleted
        End If
        ' The argument list mirrors the blocking CU_Check_Balance call, so both paths put the same
        ' request on the wire.
        Me.InvokeAsync("CU_Check_Balance", New Object() {CardID, TerminalID}, Me.CU_Check_BalanceOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives completed balance queries and converts them into the public
    ''' CU_Check_BalanceCompleted event.
    ''' </summary>
    Private Sub OnCU_Check_BalanceOperationCompleted(ByVal arg As Object)
        ' Testing the backing field keeps RaiseEvent from constructing arguments that no handler
        ' would read.
        If (Not (Me.CU_Check_BalanceCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' CU_Check_BalanceCompletedEventArgs is built from the four pieces of
            ' InvokeCompletedEventArgs in a fixed order: results, error, cancelled flag, user
            ' state.
            RaiseEvent CU_Check_BalanceCompleted(Me, New CU_Check_BalanceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Check_Balance_Multi", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Check_Balance_Multi(ByVal CardID As String, ByVal TerminalID As String) As CU_Guthaben_Multi
        ' Uses the same two inputs as CU_Check_Balance but asks for the CU_Check_Balance_Multi
        ' operation, so the reply deserializes into a different type.
        Dim results() As Object = Me.Invoke("CU_Check_Balance_Multi", New Object() {CardID, TerminalID})
        ' The result element is read as CU_Guthaben_Multi; changing this type without matching the
        ' service's response element would break deserialization.
        Return CType(results(0),CU_Guthaben_Multi)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Balance_MultiAsync(ByVal CardID As String, ByVal TerminalID As String)
        ' Forwards to the three-argument overload with userState Nothing.
        Me.CU_Check_Balance_MultiAsync(CardID, TerminalID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Balance_MultiAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal userState As Object)
        ' Per-instance cache for the Multi completion delegate, kept separate from the plain
        ' balance query's delegate.
        If (Me.CU_Check_Balance_MultiOperationCompleted Is Nothing) Then
            Me.CU_Check_Balance_MultiOperationCompleted = AddressOf Me.OnCU_Check_Balance_MultiOperationCompleted
        End If
        ' The operation name string selects the service method, and the array supplies CardID then
        ' TerminalID.
        Me.InvokeAsync("CU_Check_Balance_Multi", New Object() {CardID, TerminalID}, Me.CU_Check_Balance_MultiOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion path for CU_Check_Balance_MultiAsync.
    ''' </summary>
    Private Sub OnCU_Check_Balance_MultiOperationCompleted(ByVal arg As Object)
        ' No subscriber means no event arguments are created.
        If (Not (Me.CU_Check_Balance_MultiCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The user state is echoed back unchanged, so a caller can correlate this Multi reply
            ' with its request.
            RaiseEvent CU_Check_Balance_MultiCompleted(Me, New CU_Check_Balance_MultiCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Check_Balance_Array", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Check_Balance_Array(ByVal CardID As String, ByVal TerminalID As String) As CU_Guthaben_ListArray
        ' Same inputs as the other balance queries; the CU_Check_Balance_Array operation returns
        ' its own response shape.
        Dim results() As Object = Me.Invoke("CU_Check_Balance_Array", New Object() {CardID, TerminalID})
        ' The result is read as CU_Guthaben_ListArray.
        Return CType(results(0),CU_Guthaben_ListArray)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Balance_ArrayAsync(ByVal CardID As String, ByVal TerminalID As String)
        ' userState defaults to Nothing in this overload.
        Me.CU_Check_Balance_ArrayAsync(CardID, TerminalID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Balance_ArrayAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal userState As Object)
        ' Cached delegate for the Array variant, created on first use.
        If (Me.CU_Check_Balance_ArrayOperationCompleted Is Nothing) Then
            Me.CU_Check_Balance_ArrayOperationCompleted = AddressOf Me.OnCU_Check_Balance_ArrayOperationCompleted
        End If
        ' Keep the operation name and the argument order in step with the blocking
        ' CU_Check_Balance_Array method.
        Me.InvokeAsync("CU_Check_Balance_Array", New Object() {CardID, TerminalID}, Me.CU_Check_Balance_ArrayOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the framework's completion callback for the Array query into the
    ''' CU_Check_Balance_ArrayCompleted event.
    ''' </summary>
    Private Sub OnCU_Check_Balance_ArrayOperationCompleted(ByVal arg As Object)
        ' Skips all work when no handler is attached.
        If (Not (Me.CU_Check_Balance_ArrayCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The error and cancelled flag travel with the results, so this event is raised for
            ' failures as well as successes.
            RaiseEvent CU_Check_Balance_ArrayCompleted(Me, New CU_Check_Balance_ArrayCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Check_Balance_MultiExpiry", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Check_Balance_MultiExpiry(ByVal CardID As String, ByVal TerminalID As String) As CU_Guthaben_MultiExpiry
        ' Fourth balance variant; it sends the same CardID and TerminalID pair to
        ' CU_Check_Balance_MultiExpiry.
        Dim results() As Object = Me.Invoke("CU_Check_Balance_MultiExpiry", New Object() {CardID, TerminalID})
        ' The result is read as CU_Guthaben_MultiExpiry.
        Return CType(results(0),CU_Guthaben_MultiExpiry)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Balance_MultiExpiryAsync(ByVal CardID As String, ByVal TerminalID As String)
        ' Shorthand overload with no user state.
        Me.CU_Check_Balance_MultiExpiryAsync(CardID, TerminalID, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Check_Balance_MultiExpiryAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal userState As Object)
        ' The MultiExpiry completion delegate is created once and reused for later calls.
        If (Me.CU_Check_Balance_MultiExpiryOperationCompleted Is Nothing) Then
            Me.CU_Check_Balance_MultiExpiryOperationCompleted = AddressOf Me.OnCU_Check_Balance_MultiExpiryOperationCompleted
        End If
        ' Starts the request without blocking; the reply surfaces through
        ' OnCU_Check_Balance_MultiExpiryOperationCompleted.
        Me.InvokeAsync("CU_Check_Balance_MultiExpiry", New Object() {CardID, TerminalID}, Me.CU_Check_Balance_MultiExpiryOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback for the MultiExpiry query.
    ''' </summary>
    Private Sub OnCU_Check_Balance_MultiExpiryOperationCompleted(ByVal arg As Object)
        ' The VB-generated event field is Nothing until the first handler is added.
        If (Not (Me.CU_Check_Balance_MultiExpiryCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Builds the event arguments from the completion data and raises
            ' CU_Check_Balance_MultiExpiryCompleted on the captured context.
            RaiseEvent CU_Check_Balance_MultiExpiryCompleted(Me, New CU_Check_Balance_MultiExpiryCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Modify_Points", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Modify_Points(ByVal CardID As String, ByVal points As Integer, ByVal ReasonForChange As String, ByVal transaction As PointsCase, ByVal Encryption As String) As CU_PointBalance
        ' Five values go in declared order: CardID, points, ReasonForChange, transaction and
        ' Encryption. The XML serializer writes transaction as its member name, and PointsCase
        ' only declares Add. points is an Integer, so a value past Integer.MaxValue overflows in
        ' the caller before this line runs.
        Dim results() As Object = Me.Invoke("CU_Modify_Points", New Object() {CardID, points, ReasonForChange, transaction, Encryption})
        ' The reply is read as CU_PointBalance.
        Return CType(results(0),CU_PointBalance)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Modify_PointsAsync(ByVal CardID As String, ByVal points As Integer, ByVal ReasonForChange As String, ByVal transaction As PointsCase, ByVal Encryption As String)
        ' Passes Nothing as userState; all other values go through unchanged.
        Me.CU_Modify_PointsAsync(CardID, points, ReasonForChange, transaction, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Modify_PointsAsync(ByVal CardID As String, ByVal points As Integer, ByVal ReasonForChange As String, ByVal transaction As PointsCase, ByVal Encryption As String, ByVal userState As Object)
        ' Lazily caches the points-change completion delegate.
        If (Me.CU_Modify_PointsOperationCompleted Is Nothing) Then
            Me.CU_Modify_PointsOperationCompleted = AddressOf Me.OnCU_Modify_PointsOperationCompleted
        End If
        ' The array must list the same five values in the same order as the blocking
        ' CU_Modify_Points call.
        Me.InvokeAsync("CU_Modify_Points", New Object() {CardID, points, ReasonForChange, transaction, Encryption}, Me.CU_Modify_PointsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for asynchronous points changes.
    ''' </summary>
    Private Sub OnCU_Modify_PointsOperationCompleted(ByVal arg As Object)
        ' Nothing is raised when CU_Modify_PointsCompleted has no subscriber.
        If (Not (Me.CU_Modify_PointsCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Cancelled is True only when CancelAsync was called with this call's userState before
            ' the call finished.
            RaiseEvent CU_Modify_PointsCompleted(Me, New CU_Modify_PointsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Add_Purchase", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Purchase(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal TerminalID As String, ByVal Encryption As String) As CU_Purchase
        ' PurchaseDate is a Date, so the XML serializer writes it as xsd:dateTime. A Local value
        ' gets a UTC offset, a Utc value a Z suffix, and an Unspecified value neither, which
        ' changes how the service reads the time. PurchaseAmount is an Integer and carries no
        ' fraction.
        Dim results() As Object = Me.Invoke("CU_Add_Purchase", New Object() {CardID, PurchaseDate, PurchaseAmount, TerminalID, Encryption})
        ' The purchase reply is read as CU_Purchase, the same type that CU_Add_Bonus and
        ' CU_Add_PurchaseShop return.
        Return CType(results(0),CU_Purchase)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_PurchaseAsync(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal TerminalID As String, ByVal Encryption As String)
        ' userState Nothing overload for CU_Add_PurchaseAsync.
        Me.CU_Add_PurchaseAsync(CardID, PurchaseDate, PurchaseAmount, TerminalID, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_PurchaseAsync(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal TerminalID As String, ByVal Encryption As String, ByVal userState As Object)
        ' One delegate per proxy instance serves all asynchronous purchases.
        If (Me.CU_Add_PurchaseOperationCompleted Is Nothing) Then
            Me.CU_Add_PurchaseOperationCompleted = AddressOf Me.OnCU_Add_PurchaseOperationCompleted
        End If
        ' CardID, PurchaseDate, PurchaseAmount, TerminalID and Encryption are sent in this order,
        ' matching the blocking call.
        Me.InvokeAsync("CU_Add_Purchase", New Object() {CardID, PurchaseDate, PurchaseAmount, TerminalID, Encryption}, Me.CU_Add_PurchaseOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Routes finished asynchronous purchases to CU_Add_PurchaseCompleted.
    ''' </summary>
    Private Sub OnCU_Add_PurchaseOperationCompleted(ByVal arg As Object)
        ' Without a handler, the purchase result and any error are discarded.
        If (Not (Me.CU_Add_PurchaseCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The handler gets the error object rather than an exception thrown on this thread.
            RaiseEvent CU_Add_PurchaseCompleted(Me, New CU_Add_PurchaseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Add_Bonus", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Bonus(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal BonusAmount As Integer, ByVal TerminalID As String, ByVal Encryption As String) As CU_Purchase
        ' Same shape as CU_Add_Purchase with BonusAmount inserted after PurchaseAmount. Both are
        ' Integer, so swapping them compiles and sends the wrong values.
        Dim results() As Object = Me.Invoke("CU_Add_Bonus", New Object() {CardID, PurchaseDate, PurchaseAmount, BonusAmount, TerminalID, Encryption})
        ' Returns the CU_Purchase read from the result element.
        Return CType(results(0),CU_Purchase)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_BonusAsync(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal BonusAmount As Integer, ByVal TerminalID As String, ByVal Encryption As String)
        ' Adds Nothing as userState and delegates.
        Me.CU_Add_BonusAsync(CardID, PurchaseDate, PurchaseAmount, BonusAmount, TerminalID, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_BonusAsync(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal BonusAmount As Integer, ByVal TerminalID As String, ByVal Encryption As String, ByVal userState As Object)
        ' Separate cached delegate, so bonus completions never fire the purchase event.
        If (Me.CU_Add_BonusOperationCompleted Is Nothing) Then
            Me.CU_Add_BonusOperationCompleted = AddressOf Me.OnCU_Add_BonusOperationCompleted
        End If
        ' Six values, with BonusAmount fourth, exactly as in the blocking CU_Add_Bonus.
        Me.InvokeAsync("CU_Add_Bonus", New Object() {CardID, PurchaseDate, PurchaseAmount, BonusAmount, TerminalID, Encryption}, Me.CU_Add_BonusOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback for asynchronous bonus bookings.
    ''' </summary>
    Private Sub OnCU_Add_BonusOperationCompleted(ByVal arg As Object)
        ' Only builds event arguments when CU_Add_BonusCompleted has a handler.
        If (Not (Me.CU_Add_BonusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Add_BonusCompleted with the forwarded results, error, cancelled flag and
            ' user state.
            RaiseEvent CU_Add_BonusCompleted(Me, New CU_Add_BonusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Add_PurchaseShop", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_PurchaseShop(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal CompanyID As String, ByVal EntryLine As String, ByVal Encryption As String) As CU_Purchase
        ' Here CompanyID is a String, unlike the Integer CompanyID of the partner call. EntryLine
        ' replaces TerminalID, and the rest of the arguments match CU_Add_Purchase.
        Dim results() As Object = Me.Invoke("CU_Add_PurchaseShop", New Object() {CardID, PurchaseDate, PurchaseAmount, CompanyID, EntryLine, Encryption})
        ' Reads the CU_Purchase result from element 0.
        Return CType(results(0),CU_Purchase)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_PurchaseShopAsync(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal CompanyID As String, ByVal EntryLine As String, ByVal Encryption As String)
        ' userState-free overload.
        Me.CU_Add_PurchaseShopAsync(CardID, PurchaseDate, PurchaseAmount, CompanyID, EntryLine, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_PurchaseShopAsync(ByVal CardID As String, ByVal PurchaseDate As Date, ByVal PurchaseAmount As Integer, ByVal CompanyID As String, ByVal EntryLine As String, ByVal Encryption As String, ByVal userState As Object)
        ' The shop-purchase completion delegate is created on first use.
        If (Me.CU_Add_PurchaseShopOperationCompleted Is Nothing) Then
            Me.CU_Add_PurchaseShopOperationCompleted = AddressOf Me.OnCU_Add_PurchaseShopOperationCompleted
        End If
        ' The argument order follows the blocking CU_Add_PurchaseShop method.
        Me.InvokeAsync("CU_Add_PurchaseShop", New Object() {CardID, PurchaseDate, PurchaseAmount, CompanyID, EntryLine, Encryption}, Me.CU_Add_PurchaseShopOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion path for asynchronous shop purchases.
    ''' </summary>
    Private Sub OnCU_Add_PurchaseShopOperationCompleted(ByVal arg As Object)
        ' Skips raising when nobody listens.
        If (Not (Me.CU_Add_PurchaseShopCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Add_PurchaseShopCompleted with the outcome of one call.
            RaiseEvent CU_Add_PurchaseShopCompleted(Me, New CU_Add_PurchaseShopCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_EncryptString", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_EncryptString(ByVal Encrypted As String, ByVal DecryptedString As String) As String
        ' Sends both strings to the service and returns whatever text it answers. The
        ' transformation happens remotely, and this method only passes values through.
        Dim results() As Object = Me.Invoke("CU_EncryptString", New Object() {Encrypted, DecryptedString})
        ' The string result is element 0 of the reply.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_EncryptStringAsync(ByVal Encrypted As String, ByVal DecryptedString As String)
        ' Delegates with userState Nothing.
        Me.CU_EncryptStringAsync(Encrypted, DecryptedString, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_EncryptStringAsync(ByVal Encrypted As String, ByVal DecryptedString As String, ByVal userState As Object)
        ' Caches the delegate for asynchronous encrypt calls.
        If (Me.CU_EncryptStringOperationCompleted Is Nothing) Then
            Me.CU_EncryptStringOperationCompleted = AddressOf Me.OnCU_EncryptStringOperationCompleted
        End If
        ' Encrypted goes first and DecryptedString second, the same order as the blocking call.
        Me.InvokeAsync("CU_EncryptString", New Object() {Encrypted, DecryptedString}, Me.CU_EncryptStringOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback for asynchronous encrypt calls.
    ''' </summary>
    Private Sub OnCU_EncryptStringOperationCompleted(ByVal arg As Object)
        ' No event arguments are built unless CU_EncryptStringCompleted has a handler.
        If (Not (Me.CU_EncryptStringCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards the string result and status to the event.
            RaiseEvent CU_EncryptStringCompleted(Me, New CU_EncryptStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_DecryptString", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_DecryptString(ByVal Encrypted As String) As String
        ' Single-argument operation: the string is sent and the service's string reply is
        ' returned.
        Dim results() As Object = Me.Invoke("CU_DecryptString", New Object() {Encrypted})
        ' Element 0 is the returned string.
        Return CType(results(0),String)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_DecryptStringAsync(ByVal Encrypted As String)
        ' Overload without user state.
        Me.CU_DecryptStringAsync(Encrypted, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_DecryptStringAsync(ByVal Encrypted As String, ByVal userState As Object)
        ' Decrypt completions get their own cached delegate.
        If (Me.CU_DecryptStringOperationCompleted Is Nothing) Then
            Me.CU_DecryptStringOperationCompleted = AddressOf Me.OnCU_DecryptStringOperationCompleted
        End If
        ' A one-element array, since the operation takes only Encrypted.
        Me.InvokeAsync("CU_DecryptString", New Object() {Encrypted}, Me.CU_DecryptStringOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for asynchronous decrypt calls.
    ''' </summary>
    Private Sub OnCU_DecryptStringOperationCompleted(ByVal arg As Object)
        ' Checks for subscribers first.
        If (Not (Me.CU_DecryptStringCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_DecryptStringCompleted with the outcome of the call.
            RaiseEvent CU_DecryptStringCompleted(Me, New CU_DecryptStringCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://cardservice.example/CU_Change_Card", RequestNamespace:="https://cardservice.example", ResponseNamespace:="https://cardservice.example", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Change_Card(ByVal CardID As String, ByVal On_Off As String) As CU_Card
        ' On_Off is sent as free text with no checking in this method, so the service alone
        ' decides which values it accepts.
        Dim results() As Object = Me.Invoke("CU_Change_Card", New Object() {CardID, On_Off})
        ' Returns the card state as CU_Card, the same type that CU_Transfer_Card returns.
        Return CType(results(0),CU_Card)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Change_CardAsync(ByVal CardID As String, ByVal On_Off As String)
        ' Passes Nothing as userState.
        Me.CU_Change_CardAsync(CardID, On_Off, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Change_CardAsync(ByVal CardID As String, ByVal On_Off As String, ByVal userState As Object)
        ' The card-change completion delegate is created once per instance.
        If (Me.CU_Change_CardOperationCompleted Is Nothing) Then
            Me.CU_Change_CardOperationCompleted = AddressOf Me.OnCU_Change_CardOperationCompleted
        End If
        ' CardID and On_Off are sent in the declared order.
        Me.InvokeAsync("CU_Change_Card", New Object() {CardID, On_Off}, Me.CU_Change_CardOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Callback that raises CU_Change_CardCompleted.
    ''' </summary>
    Private Sub OnCU_Change_CardOperationCompleted(ByVal arg As Object)
        ' Does nothing when there is no subscriber.
        If (Not (Me.CU_Change_CardCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The card result and status are forwarded unchanged.
            RaiseEvent CU_Change_CardCompleted(Me, New CU_Change_CardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    Public Shadows Sub CancelAsync(ByVal userState As Object)
        ' Cancels the pending asynchronous call registered under this userState, and its Completed
        ' event then reports Cancelled True. Because the method uses Shadows, a variable typed as
        ' the base class calls MyBase.CancelAsync directly, which has the same effect here.
        MyBase.CancelAsync(userState)
    End Sub
    
    ''' <summary>
    ''' Decides from a URL string whether the endpoint is a local web server on a non-privileged
    ''' port.
    ''' </summary>
    Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
        ' Nothing or an empty string gives False without parsing.
        If ((url Is Nothing)  _
                    OrElse (url Is String.Empty)) Then
            Return false
        End If
        ' New Uri throws UriFormatException for a relative or malformed address, so this method
        ' can throw instead of returning False.
        Dim wsUri As System.Uri = New System.Uri(url)
        ' Both tests must pass. Host localhost on port 8080 gives True. The same host with no port
        ' uses http's default 80, below 1024, and gives False. A numeric loopback address fails
        ' because only the host name text is compared, ignoring case.
        If ((wsUri.Port >= 1024)  _
                    AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
            ' Reached only for a localhost name with a port of at least 1024.
            Return true
        End If
        ' Every other parsed address, including remote hosts on high ports, ends here.
        Return false
    End Function
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example"),  _
 System.Xml.Serialization.XmlRootAttribute([Namespace]:="https://cardservice.example", IsNullable:=false)>  _
Public Class AuthSoapHd3
    Inherits System.Web.Services.Protocols.SoapHeader
    
    ''' <summary>
    ''' Backing value for the provider property. The XML serializer reads and writes it through the
    ''' public property, so the element name follows the property name.
    ''' </summary>
    Private providerField As String
    
    ''' <summary>
    ''' Backing value for password, serialized as its own element of the header.
    ''' </summary>
    Private passwordField As String
    
    ''' <summary>
    ''' Holds XML attributes on the header element that no property maps, so a received header keeps
    ''' them when it is read back and written again. Nothing means there are none.
    ''' </summary>
    Private anyAttrField() As System.Xml.XmlAttribute
    
    '''<remarks/>
    Public Property provider() As String
        Get
            ' Plain getter; the XML serializer calls it when writing the header.
            Return Me.providerField
        End Get
        Set
            ' There is no validation, and a Nothing value leaves the provider element out of the
            ' output.
            Me.providerField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Property password() As String
        Get
            ' Returned as stored; the class applies no transformation to it.
            Return Me.passwordField
        End Get
        Set
            ' Accepts any string, including Nothing, which omits the element when the header is
            ' serialized.
            Me.passwordField = value
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlAnyAttributeAttribute()>  _
    Public Property AnyAttr() As System.Xml.XmlAttribute()
        Get
            ' Returns the captured array itself, so changes to its elements show up in the next
            ' serialization.
            Return Me.anyAttrField
        End Get
        Set
            ' Replaces the whole array; assigning Nothing drops every extra attribute.
            Me.anyAttrField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_Card
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_Guthaben
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_Guthaben_ListArray
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_Guthaben_Multi
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_Guthaben_MultiExpiry
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_PointBalance
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Class CU_Purchase
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cardservice.example")>  _
Public Enum PointsCase
    
    '''<remarks/>
    Add
End Enum
