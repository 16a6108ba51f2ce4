' Exposes remote SOAP operations as typed methods on a client proxy built on
' SoapHttpClientProtocol, so callers pass and receive objects instead of XML. Each operation has a
' synchronous function that hands its arguments, by method name, to Invoke and casts the first
' returned object. Most operations also have a pair of Async overloads that go through
' InvokeAsync. Async completion flows through a callback delegate field for each operation,
' created on first use and then reused, into a private handler that turns the base class's
' InvokeCompletedEventArgs into an event specific to that operation. Every operation sends the
' member named AuthSoapHd3Value as a SOAP header, so that member must be set before calling.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_WebShopPrintAtHome_Coupon", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_WebShopPrintAtHome_Coupon(ByVal request As CU_PrintAtHomeRequest, ByVal parameter() As String) As CU_PrintAtHomeResponse
        ' Invoke finds this method by the name given, reads its SOAP attributes and parameter
        ' list, and serializes the array items by position against that list. The string must
        ' match the method name and the array order must match the signature, or values go out
        ' under the wrong element names. A SOAP fault from the server is thrown here as a
        ' SoapException rather than returned.
        Dim results() As Object = Me.Invoke("CU_WebShopPrintAtHome_Coupon", New Object() {request, parameter})
        ' Element 0 of the results holds the deserialized return value, since the wrapped literal
        ' response has one return part and no out parameters.
        Return CType(results(0),CU_PrintAtHomeResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHome_CouponAsync(ByVal request As CU_PrintAtHomeRequest, ByVal parameter() As String)
        ' Passing Nothing as user state means the completed event cannot tell this call apart from
        ' other pending calls of the same operation.
        Me.CU_WebShopPrintAtHome_CouponAsync(request, parameter, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_WebShopPrintAtHome_CouponAsync(ByVal request As CU_PrintAtHomeRequest, ByVal parameter() As String, ByVal userState As Object)
        ' The delegate is created once and cached in the field, so repeated async calls share one
        ' callback instead of allocating one per request.
        If (Me.CU_WebShopPrintAtHome_CouponOperationCompleted Is Nothing) Then
            Me.CU_WebShopPrintAtHome_CouponOperationCompleted = AddressOf Me.OnCU_WebShopPrintAtHome_CouponOperationCompleted
        End If
        ' InvokeAsync takes its SOAP metadata from the synchronous method named here, so the array
        ' keeps the same order. The call returns at once, and the callback runs later with the
        ' outcome.
        Me.InvokeAsync("CU_WebShopPrintAtHome_Coupon", New Object() {request, parameter}, Me.CU_WebShopPrintAtHome_CouponOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the async request finishes, whether it succeeded, failed or was cancelled.
    ''' </summary>
    Private Sub OnCU_WebShopPrintAtHome_CouponOperationCompleted(ByVal arg As Object)
        ' Tests the hidden backing field of the event. With no subscriber, the finished result,
        ' including any error, is dropped without notice.
        If (Not (Me.CU_WebShopPrintAtHome_CouponCompletedEvent) Is Nothing) Then
            ' The base class passes its completion data as a plain Object, so it is cast back
            ' before its parts are read.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Error and Cancelled are copied into the event args rather than thrown, so handlers
            ' must check them before trusting the result.
            RaiseEvent CU_WebShopPrintAtHome_CouponCompleted(Me, New CU_WebShopPrintAtHome_CouponCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Modify_Basket", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Modify_Basket(ByVal CardID As String, ByVal ProductID As String, ByVal CartID As String, ByVal SystemID As String, ByVal [call] As String) As CU_BaseResponse
        ' The five strings become child elements of the wrapper in the order listed. The brackets
        ' on [call] only escape the keyword Call, and the XML element is still named call.
        Dim results() As Object = Me.Invoke("CU_Modify_Basket", New Object() {CardID, ProductID, CartID, SystemID, [call]})
        ' Returns the deserialized CU_BaseResponse taken from slot 0 of the results.
        Return CType(results(0),CU_BaseResponse)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Modify_BasketAsync(ByVal CardID As String, ByVal ProductID As String, ByVal CartID As String, ByVal SystemID As String, ByVal [call] As String)
        ' Forwards with a Nothing user state to the overload that does the work.
        Me.CU_Modify_BasketAsync(CardID, ProductID, CartID, SystemID, [call], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Modify_BasketAsync(ByVal CardID As String, ByVal ProductID As String, ByVal CartID As String, ByVal SystemID As String, ByVal [call] As String, ByVal userState As Object)
        ' Lazily binds the completion handler the first time this operation runs asynchronously.
        If (Me.CU_Modify_BasketOperationCompleted Is Nothing) Then
            Me.CU_Modify_BasketOperationCompleted = AddressOf Me.OnCU_Modify_BasketOperationCompleted
        End If
        ' Argument order must match CU_Modify_Basket exactly, because the metadata comes from that
        ' method.
        Me.InvokeAsync("CU_Modify_Basket", New Object() {CardID, ProductID, CartID, SystemID, [call]}, Me.CU_Modify_BasketOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Modify_BasketOperationCompleted(ByVal arg As Object)
        ' No subscriber means the outcome is ignored.
        If (Not (Me.CU_Modify_BasketCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the results, error, cancel flag and caller's state so a subscriber can match
            ' the reply to its request.
            RaiseEvent CU_Modify_BasketCompleted(Me, New CU_Modify_BasketCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Partner_List_Lunch_Menu", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_List_Lunch_Menu(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ZipCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal City As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, <System.Xml.Serialization.XmlElementAttribute("category", IsNullable:=true)> ByVal category() As String, <System.Xml.Serialization.XmlElementAttribute("BusinessSector", IsNullable:=true)> ByVal BusinessSector() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean) As CU_Partner_lunchmenu()
        ' The Single, Integer and Boolean parameters are value types and are always serialized, so
        ' 0 or False is sent rather than omitted. Nothing strings go out as nil elements because
        ' of IsNullable. Each array item is written as a repeated category or BusinessSector
        ' element with no enclosing wrapper element.
        Dim results() As Object = Me.Invoke("CU_Partner_List_Lunch_Menu", New Object() {CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly})
        ' The reply is cast to an array of CU_Partner_lunchmenu. pageNo and RecordsPerPage are
        ' passed through untouched, so any paging happens on the service side.
        Return CType(results(0),CU_Partner_lunchmenu())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_Lunch_MenuAsync(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, ByVal category() As String, ByVal BusinessSector() As String, ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean)
        ' Delegates with a Nothing user state.
        Me.CU_Partner_List_Lunch_MenuAsync(CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_Lunch_MenuAsync(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, ByVal category() As String, ByVal BusinessSector() As String, ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean, ByVal userState As Object)
        ' Same lazy delegate setup as the other operations, kept in a field of its own.
        If (Me.CU_Partner_List_Lunch_MenuOperationCompleted Is Nothing) Then
            Me.CU_Partner_List_Lunch_MenuOperationCompleted = AddressOf Me.OnCU_Partner_List_Lunch_MenuOperationCompleted
        End If
        ' This overload has none of the XmlElement attributes, but serialization follows the
        ' attributed synchronous method. Nothing strings and the two arrays are therefore encoded
        ' the same way in both paths.
        Me.InvokeAsync("CU_Partner_List_Lunch_Menu", New Object() {CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly}, Me.CU_Partner_List_Lunch_MenuOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Partner_List_Lunch_MenuOperationCompleted(ByVal arg As Object)
        ' Skips raising when nothing has subscribed to the completion event.
        If (Not (Me.CU_Partner_List_Lunch_MenuCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results keeps the raw object array, and its first slot holds the menu array once the
            ' call succeeds.
            RaiseEvent CU_Partner_List_Lunch_MenuCompleted(Me, New CU_Partner_List_Lunch_MenuCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Add_Voucher", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Voucher(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal TerminalGroupID As String, ByVal Currency As String, ByVal Message As String, ByVal Encryption As String) As CU_Add_Amount
        ' Sends eight arguments in signature order. Value is the only non-string and is always
        ' sent, so 0 goes out as a real element rather than an absent one.
        Dim results() As Object = Me.Invoke("CU_Add_Voucher", New Object() {CardID, TerminalID, Value, ValueType, TerminalGroupID, Currency, Message, Encryption})
        Return CType(results(0),CU_Add_Amount)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_VoucherAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal TerminalGroupID As String, ByVal Currency As String, ByVal Message As String, ByVal Encryption As String)
        ' Forwards with a Nothing user state.
        Me.CU_Add_VoucherAsync(CardID, TerminalID, Value, ValueType, TerminalGroupID, Currency, Message, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_VoucherAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal TerminalGroupID As String, ByVal Currency As String, ByVal Message As String, ByVal Encryption As String, ByVal userState As Object)
        ' Binds the completion callback on first asynchronous use only.
        If (Me.CU_Add_VoucherOperationCompleted Is Nothing) Then
            Me.CU_Add_VoucherOperationCompleted = AddressOf Me.OnCU_Add_VoucherOperationCompleted
        End If
        ' Keeps the same eight-item order as CU_Add_Voucher, because InvokeAsync maps the items
        ' against that method's parameters.
        Me.InvokeAsync("CU_Add_Voucher", New Object() {CardID, TerminalID, Value, ValueType, TerminalGroupID, Currency, Message, Encryption}, Me.CU_Add_VoucherOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Add_VoucherOperationCompleted(ByVal arg As Object)
        ' Without a subscriber the outcome is dropped.
        If (Not (Me.CU_Add_VoucherCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Repackages the completion data for CU_Add_VoucherCompleted subscribers.
            RaiseEvent CU_Add_VoucherCompleted(Me, New CU_Add_VoucherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Add_Voucher_PIN", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Voucher_PIN(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal TerminalGroupID As String, ByVal Currency As String, ByVal Message As String, ByVal Encryption As String, ByVal PIN As String) As CU_Add_Amount
        ' Same as CU_Add_Voucher, with PIN appended as a ninth element. Inserting PIN anywhere
        ' else in the array would shift every later value onto the wrong element name.
        Dim results() As Object = Me.Invoke("CU_Add_Voucher_PIN", New Object() {CardID, TerminalID, Value, ValueType, TerminalGroupID, Currency, Message, Encryption, PIN})
        Return CType(results(0),CU_Add_Amount)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Voucher_PINAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal TerminalGroupID As String, ByVal Currency As String, ByVal Message As String, ByVal Encryption As String, ByVal PIN As String)
        ' Delegates with a Nothing user state.
        Me.CU_Add_Voucher_PINAsync(CardID, TerminalID, Value, ValueType, TerminalGroupID, Currency, Message, Encryption, PIN, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Voucher_PINAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal TerminalGroupID As String, ByVal Currency As String, ByVal Message As String, ByVal Encryption As String, ByVal PIN As String, ByVal userState As Object)
        ' Creates the callback once and reuses it on later calls.
        If (Me.CU_Add_Voucher_PINOperationCompleted Is Nothing) Then
            Me.CU_Add_Voucher_PINOperationCompleted = AddressOf Me.OnCU_Add_Voucher_PINOperationCompleted
        End If
        ' The array must match the nine-parameter signature of CU_Add_Voucher_PIN item for item.
        Me.InvokeAsync("CU_Add_Voucher_PIN", New Object() {CardID, TerminalID, Value, ValueType, TerminalGroupID, Currency, Message, Encryption, PIN}, Me.CU_Add_Voucher_PINOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Add_Voucher_PINOperationCompleted(ByVal arg As Object)
        ' Fires only if a handler is attached.
        If (Not (Me.CU_Add_Voucher_PINCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Hands Error and Cancelled through to the handler instead of throwing them.
            RaiseEvent CU_Add_Voucher_PINCompleted(Me, New CU_Add_Voucher_PINCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Consume_Voucher", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Consume_Voucher(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String) As CU_Consume
        ' Sends six arguments in signature order and reads a CU_Consume reply from slot 0.
        Dim results() As Object = Me.Invoke("CU_Consume_Voucher", New Object() {CardID, TerminalID, Value, ValueType, UseCase, Encryption})
        Return CType(results(0),CU_Consume)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Consume_VoucherAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String)
        ' Forwards with a Nothing user state.
        Me.CU_Consume_VoucherAsync(CardID, TerminalID, Value, ValueType, UseCase, Encryption, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Consume_VoucherAsync(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal userState As Object)
        ' Lazily creates and caches the completion delegate.
        If (Me.CU_Consume_VoucherOperationCompleted Is Nothing) Then
            Me.CU_Consume_VoucherOperationCompleted = AddressOf Me.OnCU_Consume_VoucherOperationCompleted
        End If
        ' The array order must match CU_Consume_Voucher, which supplies the SOAP metadata.
        Me.InvokeAsync("CU_Consume_Voucher", New Object() {CardID, TerminalID, Value, ValueType, UseCase, Encryption}, Me.CU_Consume_VoucherOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Consume_VoucherOperationCompleted(ByVal arg As Object)
        ' Nothing happens when no handler is attached.
        If (Not (Me.CU_Consume_VoucherCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Passes the caller's userState back so concurrent consume calls can be told apart.
            RaiseEvent CU_Consume_VoucherCompleted(Me, New CU_Consume_VoucherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Consume_Voucher_Terminalgroup", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Consume_Voucher_Terminalgroup(ByVal CardID As String, ByVal TerminalID As String, ByVal Value As Integer, ByVal ValueType As String, ByVal UseCase As String, ByVal Encryption As String, ByVal PIN As String, ByVal Terminalgroup As String) As CU_Consume
        ' Extends CU_Consume_Voucher with PIN and Terminalgroup after Encryption. It returns the
        ' same CU_Consume type, so one code path can handle both replies.
        Dim results() As Object = Me.Invoke("CU_Consume_Voucher_Terminalgroup", New Object() {CardID, TerminalID, Value, ValueType, UseCase, Encryption, PIN, Terminalgroup})
        ' Casts slot 0 to CU_Consume, the same result type as the plain consume call.
        Return CType(results(0),CU_Consume)
    End Function
    
End Class
