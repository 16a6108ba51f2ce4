' Exposes remote SOAP operations as methods on one client object. Each operation has a blocking
' function that passes its arguments to Invoke and casts the first element of the returned array
' to the expected type. A pair of Async overloads starts the same operation without blocking and
' later raises a matching Completed event. Only the blocking functions carry the attributes that
' fix the SOAP action, namespaces, literal wrapped encoding and the header read from the
' AuthSoapHd3Value member; InvokeAsync finds that metadata through the operation name string. Each
' operation keeps two pieces of state between calls: a lazily created completion callback and the
' event's backing field.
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
    Public Overloads Sub CU_Show_CampaignDetailAsync(ByVal CardID As String, ByVal CampaignID As String, ByVal showMerchant As Boolean, ByVal showCampaignParameter As Boolean, ByVal showCampaignImages As Boolean, ByVal showBalances As Boolean)
        ' Passes Nothing as userState, so the Completed event's UserState is Nothing and calls
        ' started this way cannot be told apart by that value when several overlap.
        Me.CU_Show_CampaignDetailAsync(CardID, CampaignID, showMerchant, showCampaignParameter, showCampaignImages, showBalances, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_CampaignDetailAsync(ByVal CardID As String, ByVal CampaignID As String, ByVal showMerchant As Boolean, ByVal showCampaignParameter As Boolean, ByVal showCampaignImages As Boolean, ByVal showBalances As Boolean, ByVal userState As Object)
        ' The delegate is built on first use and then stored, so every later call reuses it; the
        ' check lets either Async overload be the first one called on a new client.
        If (Me.CU_Show_CampaignDetailOperationCompleted Is Nothing) Then
            Me.CU_Show_CampaignDetailOperationCompleted = AddressOf Me.OnCU_Show_CampaignDetailOperationCompleted
        End If
        ' The name string must match the attributed blocking method exactly, because InvokeAsync
        ' uses it to look up the SOAP action, namespaces and header; the array must list values in
        ' that method's parameter order. The call returns at once, and the stored callback runs
        ' later with the results, any error, the cancelled flag and userState.
        Me.InvokeAsync("CU_Show_CampaignDetail", New Object() {CardID, CampaignID, showMerchant, showCampaignParameter, showCampaignImages, showBalances}, Me.CU_Show_CampaignDetailOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler shared by every CU_Show_CampaignDetail call on this client; it turns the
    ''' untyped completion data into the operation's own event arguments.
    ''' </summary>
    Private Sub OnCU_Show_CampaignDetailOperationCompleted(ByVal arg As Object)
        ' CU_Show_CampaignDetailCompletedEvent is the hidden field VB creates behind the event; it
        ' is Nothing while no handler is attached, and then the outcome is dropped, including any
        ' error.
        If (Not (Me.CU_Show_CampaignDetailCompletedEvent) Is Nothing) Then
            ' InvokeAsync hands its callback an InvokeCompletedEventArgs, which is why the untyped
            ' argument can be cast directly.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results, Error, Cancelled and UserState are forwarded unchanged; a failed or
            ' cancelled call still raises the event, so handlers must check Error and Cancelled
            ' before using any result.
            RaiseEvent CU_Show_CampaignDetailCompleted(Me, New CU_Show_CampaignDetailCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_Redemption", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_Redemption(ByVal CardID As String, ByVal Encryption As String, ByVal counter As Integer, <System.Xml.Serialization.XmlArrayItemAttribute()> ByVal ShowCampaignType() As System.Nullable(Of CU_CampaignTypes)) As CU_RedeemTransactionList()
        ' Invoke wraps the four values in a request element named after the operation, sends it
        ' and blocks until the reply is parsed; a SOAP fault or transport failure arrives as an
        ' exception here rather than as a return value. Values are matched to parameters by
        ' position, so this array must follow the parameter list.
        Dim results() As Object = Me.Invoke("CU_Show_Redemption", New Object() {CardID, Encryption, counter, ShowCampaignType})
        ' Index 0 holds the operation's return value; ByRef parameters would follow it, and there
        ' are none. If the reply has no result element, results(0) is Nothing and so is the
        ' returned array.
        Return CType(results(0),CU_RedeemTransactionList())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Show_RedemptionAsync(ByVal CardID As String, ByVal Encryption As String, ByVal counter As Integer, ByVal ShowCampaignType() As System.Nullable(Of CU_CampaignTypes))
        ' ShowCampaignType is an array of nullable enum values; the XmlArrayItem attribute on the
        ' blocking method's parameter makes it a container element with one child per entry.
        Me.CU_Show_RedemptionAsync(CardID, Encryption, counter, ShowCampaignType, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_RedemptionAsync(ByVal CardID As String, ByVal Encryption As String, ByVal counter As Integer, ByVal ShowCampaignType() As System.Nullable(Of CU_CampaignTypes), ByVal userState As Object)
        ' Same lazy setup as for the other operations: the field is filled once and then passed to
        ' every InvokeAsync for CU_Show_Redemption.
        If (Me.CU_Show_RedemptionOperationCompleted Is Nothing) Then
            Me.CU_Show_RedemptionOperationCompleted = AddressOf Me.OnCU_Show_RedemptionOperationCompleted
        End If
        ' A new object array is built per call, so reassigning the local arguments after this line
        ' does not change a call already started.
        Me.InvokeAsync("CU_Show_Redemption", New Object() {CardID, Encryption, counter, ShowCampaignType}, Me.CU_Show_RedemptionOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Show_RedemptionOperationCompleted(ByVal arg As Object)
        ' With no handler attached, the completed redemption lookup is discarded without notice.
        If (Not (Me.CU_Show_RedemptionCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The event arguments receive the raw Results array; the typed event arguments take
            ' the return value from it.
            RaiseEvent CU_Show_RedemptionCompleted(Me, New CU_Show_RedemptionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Additional_Data", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Additional_Data(ByVal dataTarget As DataTarget) As CU_AdditionalData()
        ' In wrapped literal style the child element names come from the parameter names, so
        ' renaming dataTarget would rename the element the service receives.
        Dim results() As Object = Me.Invoke("CU_Additional_Data", New Object() {dataTarget})
        ' A reply whose result does not fit CU_AdditionalData() makes this CType throw
        ' InvalidCastException instead of returning partial data.
        Return CType(results(0),CU_AdditionalData())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Additional_DataAsync(ByVal dataTarget As DataTarget)
        ' Convenience overload with no userState; the call proceeds exactly like the full
        ' overload.
        Me.CU_Additional_DataAsync(dataTarget, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Additional_DataAsync(ByVal dataTarget As DataTarget, ByVal userState As Object)
        ' Lazily creates the CU_Additional_Data completion delegate once per client instance.
        If (Me.CU_Additional_DataOperationCompleted Is Nothing) Then
            Me.CU_Additional_DataOperationCompleted = AddressOf Me.OnCU_Additional_DataOperationCompleted
        End If
        ' The string must stay identical to the blocking method name; otherwise InvokeAsync cannot
        ' find the SOAP metadata for it.
        Me.InvokeAsync("CU_Additional_Data", New Object() {dataTarget}, Me.CU_Additional_DataOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Additional_DataOperationCompleted(ByVal arg As Object)
        ' If no handler is attached the result and any exception object are dropped, and the
        ' caller is not told of a failure.
        If (Not (Me.CU_Additional_DataCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The error is passed on as an object, not thrown, so an exception from the remote
            ' call never escapes this handler.
            RaiseEvent CU_Additional_DataCompleted(Me, New CU_Additional_DataCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/VM_Redeem_CampaignItem", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function VM_Redeem_CampaignItem(ByVal CampaignID As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CardID As String, ByVal Encryption As String, ByVal recipientEmail As String, ByVal redemptionDate As Date, ByVal useUserEmail As Boolean, ByVal updateBalance As Boolean, ByVal sendMail As Boolean, ByVal showPDF As Boolean, ByVal showWallet As Boolean) As CU_RedeemCampaign
        ' Ten values are sent in declaration order. CardID alone carries IsNullable, so passing
        ' Nothing writes an explicit nil element instead of leaving the element out.
        ' redemptionDate is a Date, so it is always sent; its Kind decides whether the timestamp
        ' gets a Z suffix, a local offset or no offset.
        Dim results() As Object = Me.Invoke("VM_Redeem_CampaignItem", New Object() {CampaignID, CardID, Encryption, recipientEmail, redemptionDate, useUserEmail, updateBalance, sendMail, showPDF, showWallet})
        ' The reply carries a single CU_RedeemCampaign object rather than an array.
        Return CType(results(0),CU_RedeemCampaign)
    End Function
    
    '''<remarks/>
    Public Overloads Sub VM_Redeem_CampaignItemAsync(ByVal CampaignID As Integer, ByVal CardID As String, ByVal Encryption As String, ByVal recipientEmail As String, ByVal redemptionDate As Date, ByVal useUserEmail As Boolean, ByVal updateBalance As Boolean, ByVal sendMail As Boolean, ByVal showPDF As Boolean, ByVal showWallet As Boolean)
        ' Forwards all ten values plus Nothing; the order here must match the full overload.
        Me.VM_Redeem_CampaignItemAsync(CampaignID, CardID, Encryption, recipientEmail, redemptionDate, useUserEmail, updateBalance, sendMail, showPDF, showWallet, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub VM_Redeem_CampaignItemAsync(ByVal CampaignID As Integer, ByVal CardID As String, ByVal Encryption As String, ByVal recipientEmail As String, ByVal redemptionDate As Date, ByVal useUserEmail As Boolean, ByVal updateBalance As Boolean, ByVal sendMail As Boolean, ByVal showPDF As Boolean, ByVal showWallet As Boolean, ByVal userState As Object)
        ' First use stores the delegate; it is never cleared by this class.
        If (Me.VM_Redeem_CampaignItemOperationCompleted Is Nothing) Then
            Me.VM_Redeem_CampaignItemOperationCompleted = AddressOf Me.OnVM_Redeem_CampaignItemOperationCompleted
        End If
        ' The ten-element array has to match the blocking method's parameter order one to one,
        ' since the serializer assigns by position: swapping sendMail and showPDF would send each
        ' flag under the other's element.
        Me.InvokeAsync("VM_Redeem_CampaignItem", New Object() {CampaignID, CardID, Encryption, recipientEmail, redemptionDate, useUserEmail, updateBalance, sendMail, showPDF, showWallet}, Me.VM_Redeem_CampaignItemOperationCompleted, userState)
    End Sub
    
    Private Sub OnVM_Redeem_CampaignItemOperationCompleted(ByVal arg As Object)
        ' No handler means the redemption outcome, success or error, is lost.
        If (Not (Me.VM_Redeem_CampaignItemCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Cancelled is forwarded so handlers can tell a cancelled call from one that finished.
            RaiseEvent VM_Redeem_CampaignItemCompleted(Me, New VM_Redeem_CampaignItemCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_ChallengeStatus", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_ChallengeStatus(ByVal CardID As String, ByVal culture As String) As CU_ChallengeList()
        ' Both values are strings sent as they are; culture is not checked or normalised on the
        ' client side.
        Dim results() As Object = Me.Invoke("CU_Show_ChallengeStatus", New Object() {CardID, culture})
        ' An empty array and Nothing are different results: Nothing means the reply had no result
        ' element.
        Return CType(results(0),CU_ChallengeList())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Show_ChallengeStatusAsync(ByVal CardID As String, ByVal culture As String)
        ' Delegates with no userState.
        Me.CU_Show_ChallengeStatusAsync(CardID, culture, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_ChallengeStatusAsync(ByVal CardID As String, ByVal culture As String, ByVal userState As Object)
        ' Lazy creation keeps one delegate per operation for the client's lifetime.
        If (Me.CU_Show_ChallengeStatusOperationCompleted Is Nothing) Then
            Me.CU_Show_ChallengeStatusOperationCompleted = AddressOf Me.OnCU_Show_ChallengeStatusOperationCompleted
        End If
        ' Two strings are sent in the order CardID, culture, matching the blocking method.
        Me.InvokeAsync("CU_Show_ChallengeStatus", New Object() {CardID, culture}, Me.CU_Show_ChallengeStatusOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Show_ChallengeStatusOperationCompleted(ByVal arg As Object)
        ' Checks the event's backing field so no event arguments are built when nobody listens.
        If (Not (Me.CU_Show_ChallengeStatusCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' UserState is whatever the caller passed to the full Async overload, or Nothing from
            ' the short one.
            RaiseEvent CU_Show_ChallengeStatusCompleted(Me, New CU_Show_ChallengeStatusCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_User_Coupon", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_User_Coupon(ByVal CardID As String, ByVal culture As String) As CU_User_Coupon_List()
        ' Same two-parameter shape as CU_Show_ChallengeStatus, but under a different SOAP action,
        ' and it expects a CU_User_Coupon_List array back.
        Dim results() As Object = Me.Invoke("CU_Show_User_Coupon", New Object() {CardID, culture})
        ' The CType throws InvalidCastException if the reply has another type.
        Return CType(results(0),CU_User_Coupon_List())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Show_User_CouponAsync(ByVal CardID As String, ByVal culture As String)
        ' Short overload; its events carry Nothing as UserState.
        Me.CU_Show_User_CouponAsync(CardID, culture, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_User_CouponAsync(ByVal CardID As String, ByVal culture As String, ByVal userState As Object)
        ' First call on this client creates and stores the coupon completion delegate.
        If (Me.CU_Show_User_CouponOperationCompleted Is Nothing) Then
            Me.CU_Show_User_CouponOperationCompleted = AddressOf Me.OnCU_Show_User_CouponOperationCompleted
        End If
        ' The operation name string ties this async call to the header and SOAP action declared on
        ' CU_Show_User_Coupon.
        Me.InvokeAsync("CU_Show_User_Coupon", New Object() {CardID, culture}, Me.CU_Show_User_CouponOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Show_User_CouponOperationCompleted(ByVal arg As Object)
        ' If no handler is attached, the coupon results are discarded.
        If (Not (Me.CU_Show_User_CouponCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors reach handlers only through this event's Error property.
            RaiseEvent CU_Show_User_CouponCompleted(Me, New CU_Show_User_CouponCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_CampaignList", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_CampaignList(ByVal CardID As String, ByVal showMerchant As Boolean, ByVal showCampaignParameter As Boolean, ByVal culture As String) As CU_CampaignList()
        ' The two Boolean flags are always sent as true or false elements; neither can be left
        ' out.
        Dim results() As Object = Me.Invoke("CU_Show_CampaignList", New Object() {CardID, showMerchant, showCampaignParameter, culture})
        ' The result is an array of CU_CampaignList, or Nothing if the reply has no result
        ' element.
        Return CType(results(0),CU_CampaignList())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Show_CampaignListAsync(ByVal CardID As String, ByVal showMerchant As Boolean, ByVal showCampaignParameter As Boolean, ByVal culture As String)
        ' Delegates with no userState.
        Me.CU_Show_CampaignListAsync(CardID, showMerchant, showCampaignParameter, culture, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_CampaignListAsync(ByVal CardID As String, ByVal showMerchant As Boolean, ByVal showCampaignParameter As Boolean, ByVal culture As String, ByVal userState As Object)
        ' Lazy, reused delegate for CU_Show_CampaignList completions.
        If (Me.CU_Show_CampaignListOperationCompleted Is Nothing) Then
            Me.CU_Show_CampaignListOperationCompleted = AddressOf Me.OnCU_Show_CampaignListOperationCompleted
        End If
        ' Array order CardID, showMerchant, showCampaignParameter, culture must match the blocking
        ' method.
        Me.InvokeAsync("CU_Show_CampaignList", New Object() {CardID, showMerchant, showCampaignParameter, culture}, Me.CU_Show_CampaignListOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Show_CampaignListOperationCompleted(ByVal arg As Object)
        ' No listeners means no event and no error report.
        If (Not (Me.CU_Show_CampaignListCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' All four completion values pass through unchanged.
            RaiseEvent CU_Show_CampaignListCompleted(Me, New CU_Show_CampaignListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_TransactionsPage", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_TransactionsPage(ByVal CardID As String, ByVal PageNumber As Integer, ByVal PageSize As Integer, ByVal from As Date, ByVal [to] As Date) As PagedResultOfTransactions
        ' For PageNumber 3 and PageSize 20 the array is {CardID, 3, 20, from, to}, and the values
        ' fill the PageNumber and PageSize elements by position; swapping them would request page
        ' 20 of size 3. The brackets around to only escape the VB keyword; the element is still
        ' named to.
        Dim results() As Object = Me.Invoke("CU_Show_TransactionsPage", New Object() {CardID, PageNumber, PageSize, from, [to]})
        ' The reply is a single paged result object, not an array.
        Return CType(results(0),PagedResultOfTransactions)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Show_TransactionsPageAsync(ByVal CardID As String, ByVal PageNumber As Integer, ByVal PageSize As Integer, ByVal from As Date, ByVal [to] As Date)
        ' Forwards the page arguments unchanged with no userState.
        Me.CU_Show_TransactionsPageAsync(CardID, PageNumber, PageSize, from, [to], Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_TransactionsPageAsync(ByVal CardID As String, ByVal PageNumber As Integer, ByVal PageSize As Integer, ByVal from As Date, ByVal [to] As Date, ByVal userState As Object)
        ' The paging operation gets its own delegate, created on first use.
        If (Me.CU_Show_TransactionsPageOperationCompleted Is Nothing) Then
            Me.CU_Show_TransactionsPageOperationCompleted = AddressOf Me.OnCU_Show_TransactionsPageOperationCompleted
        End If
        ' Both Date values are serialized by the XML serializer, so their Kind affects the offset
        ' sent with each.
        Me.InvokeAsync("CU_Show_TransactionsPage", New Object() {CardID, PageNumber, PageSize, from, [to]}, Me.CU_Show_TransactionsPageOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Show_TransactionsPageOperationCompleted(ByVal arg As Object)
        ' Skips the event when no handler is attached.
        If (Not (Me.CU_Show_TransactionsPageCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raised on completion, failure or cancellation alike.
            RaiseEvent CU_Show_TransactionsPageCompleted(Me, New CU_Show_TransactionsPageCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Show_TransactionsCard", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Show_TransactionsCard(ByVal CardID As String, ByVal counter As Integer) As CU_Transactions()
        ' counter is sent as an integer as it is; no range check is done here, so zero or negative
        ' values reach the service unchanged.
        Dim results() As Object = Me.Invoke("CU_Show_TransactionsCard", New Object() {CardID, counter})
        ' The cast expects an array of CU_Transactions.
        Return CType(results(0),CU_Transactions())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Show_TransactionsCardAsync(ByVal CardID As String, ByVal counter As Integer)
        ' Delegates with no userState.
        Me.CU_Show_TransactionsCardAsync(CardID, counter, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Show_TransactionsCardAsync(ByVal CardID As String, ByVal counter As Integer, ByVal userState As Object)
        ' Lazy delegate for transaction-card completions.
        If (Me.CU_Show_TransactionsCardOperationCompleted Is Nothing) Then
            Me.CU_Show_TransactionsCardOperationCompleted = AddressOf Me.OnCU_Show_TransactionsCardOperationCompleted
        End If
        ' Sends CardID then counter, matching the blocking method.
        Me.InvokeAsync("CU_Show_TransactionsCard", New Object() {CardID, counter}, Me.CU_Show_TransactionsCardOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_Show_TransactionsCardOperationCompleted(ByVal arg As Object)
        ' No handler means the results are discarded.
        If (Not (Me.CU_Show_TransactionsCardCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results array, error, cancel flag and user state go to the typed event arguments.
            RaiseEvent CU_Show_TransactionsCardCompleted(Me, New CU_Show_TransactionsCardCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_PayAuthorizedVoucher", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PayAuthorizedVoucher(ByVal amountToPay As Decimal, ByVal TransactionID As String, ByVal Encryption As String, ByVal additionalData() As String) As CU_Pay_Authorize_Voucher
        ' amountToPay is a Decimal, written in invariant form that keeps its scale, so 12.50 goes
        ' out as 12.50 whatever the current culture. additionalData is a string array written as a
        ' container element with one child per entry.
        Dim results() As Object = Me.Invoke("CU_PayAuthorizedVoucher", New Object() {amountToPay, TransactionID, Encryption, additionalData})
        ' The payment reply is a single CU_Pay_Authorize_Voucher object.
        Return CType(results(0),CU_Pay_Authorize_Voucher)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_PayAuthorizedVoucherAsync(ByVal amountToPay As Decimal, ByVal TransactionID As String, ByVal Encryption As String, ByVal additionalData() As String)
        ' Convenience overload for the payment call with no userState.
        Me.CU_PayAuthorizedVoucherAsync(amountToPay, TransactionID, Encryption, additionalData, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_PayAuthorizedVoucherAsync(ByVal amountToPay As Decimal, ByVal TransactionID As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal userState As Object)
        ' Lazy delegate for CU_PayAuthorizedVoucher completions.
        If (Me.CU_PayAuthorizedVoucherOperationCompleted Is Nothing) Then
            Me.CU_PayAuthorizedVoucherOperationCompleted = AddressOf Me.OnCU_PayAuthorizedVoucherOperationCompleted
        End If
        ' A delayed or failed payment is reported only through the Completed event, never as a
        ' return value.
        Me.InvokeAsync("CU_PayAuthorizedVoucher", New Object() {amountToPay, TransactionID, Encryption, additionalData}, Me.CU_PayAuthorizedVoucherOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_PayAuthorizedVoucherOperationCompleted(ByVal arg As Object)
        ' Without a handler, the payment result and any error are dropped silently.
        If (Not (Me.CU_PayAuthorizedVoucherCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers must check Error before treating the payment as done.
            RaiseEvent CU_PayAuthorizedVoucherCompleted(Me, New CU_PayAuthorizedVoucherCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_PayAuthorizedVoucherDt", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PayAuthorizedVoucherDt(ByVal amountToPay As Decimal, ByVal TransactionID As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal TXDate As Date) As CU_Pay_Authorize_Voucher
        ' Same four values as CU_PayAuthorizedVoucher with TXDate added fifth, under its own SOAP
        ' action; it returns the same reply type.
        Dim results() As Object = Me.Invoke("CU_PayAuthorizedVoucherDt", New Object() {amountToPay, TransactionID, Encryption, additionalData, TXDate})
        ' The cast matches CU_PayAuthorizedVoucher's return type.
        Return CType(results(0),CU_Pay_Authorize_Voucher)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_PayAuthorizedVoucherDtAsync(ByVal amountToPay As Decimal, ByVal TransactionID As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal TXDate As Date)
        ' Forwards the five payment values with no userState.
        Me.CU_PayAuthorizedVoucherDtAsync(amountToPay, TransactionID, Encryption, additionalData, TXDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_PayAuthorizedVoucherDtAsync(ByVal amountToPay As Decimal, ByVal TransactionID As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal TXDate As Date, ByVal userState As Object)
        ' This operation has its own delegate, separate from CU_PayAuthorizedVoucher's.
        If (Me.CU_PayAuthorizedVoucherDtOperationCompleted Is Nothing) Then
            Me.CU_PayAuthorizedVoucherDtOperationCompleted = AddressOf Me.OnCU_PayAuthorizedVoucherDtOperationCompleted
        End If
        ' TXDate's Kind decides whether the sent timestamp carries Z, a local offset or none.
        Me.InvokeAsync("CU_PayAuthorizedVoucherDt", New Object() {amountToPay, TransactionID, Encryption, additionalData, TXDate}, Me.CU_PayAuthorizedVoucherDtOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_PayAuthorizedVoucherDtOperationCompleted(ByVal arg As Object)
        ' Skipped when no handler is attached.
        If (Not (Me.CU_PayAuthorizedVoucherDtCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The outcome is forwarded without inspection.
            RaiseEvent CU_PayAuthorizedVoucherDtCompleted(Me, New CU_PayAuthorizedVoucherDtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_PayVoucherDt", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PayVoucherDt(ByVal amountToPay As Decimal, ByVal transactionID As String, ByVal encryption As String, ByVal additionalData() As String, ByVal txDate As Date) As CU_Pay_Voucher
        ' The parameter names here begin in lower case, so the wire elements are transactionID,
        ' encryption and txDate. XML names are case-sensitive, so these differ from the elements
        ' the Authorized variants send.
        Dim results() As Object = Me.Invoke("CU_PayVoucherDt", New Object() {amountToPay, transactionID, encryption, additionalData, txDate})
        ' The result type is CU_Pay_Voucher, unlike the Authorized variants.
        Return CType(results(0),CU_Pay_Voucher)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_PayVoucherDtAsync(ByVal amountToPay As Decimal, ByVal transactionID As String, ByVal encryption As String, ByVal additionalData() As String, ByVal txDate As Date)
        ' Delegates with no userState.
        Me.CU_PayVoucherDtAsync(amountToPay, transactionID, encryption, additionalData, txDate, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_PayVoucherDtAsync(ByVal amountToPay As Decimal, ByVal transactionID As String, ByVal encryption As String, ByVal additionalData() As String, ByVal txDate As Date, ByVal userState As Object)
        ' Lazy delegate for CU_PayVoucherDt completions.
        If (Me.CU_PayVoucherDtOperationCompleted Is Nothing) Then
            Me.CU_PayVoucherDtOperationCompleted = AddressOf Me.OnCU_PayVoucherDtOperationCompleted
        End If
        ' The five values are sent in the blocking method's order.
        Me.InvokeAsync("CU_PayVoucherDt", New Object() {amountToPay, transactionID, encryption, additionalData, txDate}, Me.CU_PayVoucherDtOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_PayVoucherDtOperationCompleted(ByVal arg As Object)
        ' No listeners means no notification of the payment outcome.
        If (Not (Me.CU_PayVoucherDtCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Forwards results, error, cancel flag and user state.
            RaiseEvent CU_PayVoucherDtCompleted(Me, New CU_PayVoucherDtCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_PayVoucher_Offline", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PayVoucher_Offline(ByVal amountToPay As Decimal, ByVal transactionId As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal TXDate As Date, ByVal cardId As String, ByVal terminalId As String, ByVal terminalGroup As String) As CU_Pay_Voucher
        ' Eight values are sent in order: the five of the Dt variant, then cardId, terminalId and
        ' terminalGroup; the element names keep each parameter's exact casing, such as
        ' transactionId and cardId.
        Dim results() As Object = Me.Invoke("CU_PayVoucher_Offline", New Object() {amountToPay, transactionId, Encryption, additionalData, TXDate, cardId, terminalId, terminalGroup})
        ' Shares the CU_Pay_Voucher result type with CU_PayVoucherDt.
        Return CType(results(0),CU_Pay_Voucher)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_PayVoucher_OfflineAsync(ByVal amountToPay As Decimal, ByVal transactionId As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal TXDate As Date, ByVal cardId As String, ByVal terminalId As String, ByVal terminalGroup As String)
        ' Forwards all eight values with no userState.
        Me.CU_PayVoucher_OfflineAsync(amountToPay, transactionId, Encryption, additionalData, TXDate, cardId, terminalId, terminalGroup, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_PayVoucher_OfflineAsync(ByVal amountToPay As Decimal, ByVal transactionId As String, ByVal Encryption As String, ByVal additionalData() As String, ByVal TXDate As Date, ByVal cardId As String, ByVal terminalId As String, ByVal terminalGroup As String, ByVal userState As Object)
        ' Lazy delegate for offline payment completions.
        If (Me.CU_PayVoucher_OfflineOperationCompleted Is Nothing) Then
            Me.CU_PayVoucher_OfflineOperationCompleted = AddressOf Me.OnCU_PayVoucher_OfflineOperationCompleted
        End If
        ' The array order must match the eight-parameter blocking method.
        Me.InvokeAsync("CU_PayVoucher_Offline", New Object() {amountToPay, transactionId, Encryption, additionalData, TXDate, cardId, terminalId, terminalGroup}, Me.CU_PayVoucher_OfflineOperationCompleted, userState)
    End Sub
    
    Private Sub OnCU_PayVoucher_OfflineOperationCompleted(ByVal arg As Object)
        ' Skipped when no handler is attached.
        If (Not (Me.CU_PayVoucher_OfflineCompletedEvent) Is Nothing) Then
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Handlers get the same four completion values as for every other operation.
            RaiseEvent CU_PayVoucher_OfflineCompleted(Me, New CU_PayVoucher_OfflineCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_PayAuthorizedVoucherReversal", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_PayAuthorizedVoucherReversal(ByVal amountEuroToRefund As Decimal, ByVal transactionIdStr As String, ByVal encryptedStr As String, ByVal dtTx As Date) As CU_Pay_Authorized_Voucher_Reversal
        ' Four values go into a wrapped request whose child elements are named amountEuroToRefund,
        ' transactionIdStr, encryptedStr and dtTx after the parameters, so renaming any parameter
        ' changes the request. The call blocks until the reply arrives or an exception is thrown.
        Dim results() As Object = Me.Invoke("CU_PayAuthorizedVoucherReversal", New Object() {amountEuroToRefund, transactionIdStr, encryptedStr, dtTx})
        ' The reply is a single CU_Pay_Authorized_Voucher_Reversal object, or Nothing if the
        ' result element is absent.
        Return CType(results(0),CU_Pay_Authorized_Voucher_Reversal)
    End Function
    
End Class
