' Client-side proxy calls for a SOAP web service, with each remote operation exposed as a blocking
' function, a pair of asynchronous starters and a private completion callback. The blocking
' function hands its arguments, in declared order, to the inherited Invoke. Invoke serializes them
' into a document/literal wrapped request carrying the header named in the attribute, then the
' function casts the first returned element to the operation's result type. The asynchronous
' starters lazily cache one callback delegate per operation and pass it, with the same argument
' array, to InvokeAsync, which looks up the SOAP metadata of the synchronous function by its name.
' When a call ends, the callback wraps the InvokeCompletedEventArgs in an operation-specific args
' object and raises the matching Completed event, but only if a handler is attached.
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
    ''' Completion callback for the CU_AddCards operation. The SOAP runtime calls it once the
    ''' background request ends, whether it succeeded, failed or was cancelled, passing the outcome
    ''' boxed as Object.
    ''' </summary>
    Private Sub OnCU_AddCardsOperationCompleted(ByVal arg As Object)
        ' CU_AddCardsCompletedEvent is the backing delegate VB creates for the
        ' CU_AddCardsCompleted event and is Nothing while no handler is attached. In that case the
        ' outcome, including any error, is dropped without notice.
        If (Not (Me.CU_AddCardsCompletedEvent) Is Nothing) Then
            ' The cast assumes the argument came from InvokeAsync, which supplies an
            ' InvokeCompletedEventArgs; any other object would throw InvalidCastException here.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Results holds the deserialized return values with the operation result first, Error
            ' holds the exception for a fault or transport failure, Cancelled reports a
            ' CancelAsync, and UserState is the token the caller supplied so handlers can tell
            ' overlapping calls apart.
            RaiseEvent CU_AddCardsCompleted(Me, New CU_AddCardsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Partner_List_Inactive", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_List_Inactive() As CU_Partner_Inactive()
        ' New Object(-1) {} is a zero-length array, because VB array bounds are upper bounds. The
        ' operation takes no parameters, so the request body holds only the wrapper element.
        ' Invoke blocks until the response arrives and throws SoapException on a server fault.
        Dim results() As Object = Me.Invoke("CU_Partner_List_Inactive", New Object(-1) {})
        ' Invoke returns the return value at index 0, followed by any out values. A deserialized
        ' object of another type would make this cast throw.
        Return CType(results(0),CU_Partner_Inactive())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_InactiveAsync()
        ' Forwards with a Nothing user state. Calls started this way cannot be told apart in the
        ' handler and cannot be targeted by CancelAsync.
        Me.CU_Partner_List_InactiveAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_InactiveAsync(ByVal userState As Object)
        ' The delegate is built on first use and then kept in the field, so every later call of
        ' this operation on the same proxy reuses one instance.
        If (Me.CU_Partner_List_InactiveOperationCompleted Is Nothing) Then
            ' Binds the field to the private routine below, which turns the raw completion data
            ' into the typed event.
            Me.CU_Partner_List_InactiveOperationCompleted = AddressOf Me.OnCU_Partner_List_InactiveOperationCompleted
        End If
        ' InvokeAsync returns at once and runs the request in the background. The callback is
        ' posted through the synchronization context current at this call, so handlers on a UI
        ' thread are called back on that thread. A non-Nothing userState identifies the pending
        ' call, so reusing one state object for two overlapping calls throws.
        Me.InvokeAsync("CU_Partner_List_Inactive", New Object(-1) {}, Me.CU_Partner_List_InactiveOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Receives the outcome of CU_Partner_List_InactiveAsync; its only job is to forward that
    ''' outcome to subscribers of the matching event.
    ''' </summary>
    Private Sub OnCU_Partner_List_InactiveOperationCompleted(ByVal arg As Object)
        ' Without a subscriber nothing is raised, so a caller that starts the async call before
        ' attaching a handler never sees its result.
        If (Not (Me.CU_Partner_List_InactiveCompletedEvent) Is Nothing) Then
            ' The boxed argument is unpacked to reach the result array, error, cancel flag and
            ' user state.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' The four values are copied unchanged into the typed args, whose result is the first
            ' element of Results.
            RaiseEvent CU_Partner_List_InactiveCompleted(Me, New CU_Partner_List_InactiveCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Sectors", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Sectors() As CU_System_Sector()
        ' Empty argument array again: the request is just the operation wrapper plus the SOAP
        ' header.
        Dim results() As Object = Me.Invoke("CU_Sectors", New Object(-1) {})
        ' The first returned element is the deserialized array of sector records.
        Return CType(results(0),CU_System_Sector())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_SectorsAsync()
        ' Shorthand that starts the call with no user state.
        Me.CU_SectorsAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_SectorsAsync(ByVal userState As Object)
        ' The delegate is created once and cached for every later CU_SectorsAsync call on this
        ' proxy.
        If (Me.CU_SectorsOperationCompleted Is Nothing) Then
            ' Points to OnCU_SectorsOperationCompleted, which raises CU_SectorsCompleted.
            Me.CU_SectorsOperationCompleted = AddressOf Me.OnCU_SectorsOperationCompleted
        End If
        ' This must use the same operation name as the synchronous CU_Sectors, because InvokeAsync
        ' finds the SOAP metadata by that name.
        Me.InvokeAsync("CU_Sectors", New Object(-1) {}, Me.CU_SectorsOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Runs when the sectors request finishes, on the context captured when the call was started.
    ''' </summary>
    Private Sub OnCU_SectorsOperationCompleted(ByVal arg As Object)
        ' The outcome is discarded while CU_SectorsCompleted has no handlers.
        If (Not (Me.CU_SectorsCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data supplied by InvokeAsync.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Errors are not thrown here; they travel inside the event args for the handler to
            ' inspect.
            RaiseEvent CU_SectorsCompleted(Me, New CU_SectorsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Partner_List_Extended", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_List_Extended(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ZipCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal City As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, <System.Xml.Serialization.XmlElementAttribute("category", IsNullable:=true)> ByVal category() As String, <System.Xml.Serialization.XmlElementAttribute("BusinessSector", IsNullable:=true)> ByVal BusinessSector() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean) As CU_Partner_Extended()
        ' The array order must match the declared parameter order, which sets the order of child
        ' elements in the request. Single, Integer and Boolean values are always sent, while the
        ' IsNullable strings are sent as nil elements when Nothing. category and BusinessSector
        ' become flat repeated elements, so category = {"a","b"} produces two sibling category
        ' elements with no container.
        Dim results() As Object = Me.Invoke("CU_Partner_List_Extended", New Object() {CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly})
        ' The cast turns the first returned value into an array of partner records.
        Return CType(results(0),CU_Partner_Extended())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_ExtendedAsync(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, ByVal category() As String, ByVal BusinessSector() As String, ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean)
        ' Passes every filter through unchanged and adds Nothing as the user state.
        Me.CU_Partner_List_ExtendedAsync(CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_ExtendedAsync(ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, ByVal category() As String, ByVal BusinessSector() As String, ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean, ByVal userState As Object)
        ' The completion delegate is cached on first use, as with every other operation here.
        If (Me.CU_Partner_List_ExtendedOperationCompleted Is Nothing) Then
            ' The delegate targets OnCU_Partner_List_ExtendedOperationCompleted.
            Me.CU_Partner_List_ExtendedOperationCompleted = AddressOf Me.OnCU_Partner_List_ExtendedOperationCompleted
        End If
        ' The argument order must stay identical to the synchronous function's parameter list.
        ' InvokeAsync serializes against that function's signature, so a swap here would send
        ' values under the wrong element names.
        Me.InvokeAsync("CU_Partner_List_Extended", New Object() {CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly}, Me.CU_Partner_List_ExtendedOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion handler for the extended partner search.
    ''' </summary>
    Private Sub OnCU_Partner_List_ExtendedOperationCompleted(ByVal arg As Object)
        ' Only raises when something is subscribed to CU_Partner_List_ExtendedCompleted.
        If (Not (Me.CU_Partner_List_ExtendedCompletedEvent) Is Nothing) Then
            ' The cast relies on InvokeAsync having supplied InvokeCompletedEventArgs.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Wraps the outcome in CU_Partner_List_ExtendedCompletedEventArgs and raises it with
            ' this proxy as sender.
            RaiseEvent CU_Partner_List_ExtendedCompleted(Me, New CU_Partner_List_ExtendedCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Partner_List_ExtendedDate", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_List_ExtendedDate(ByVal LastUpdateSince As Date, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal ZipCode As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal City As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, <System.Xml.Serialization.XmlElementAttribute("category", IsNullable:=true)> ByVal category() As String, <System.Xml.Serialization.XmlElementAttribute("BusinessSector", IsNullable:=true)> ByVal BusinessSector() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean) As CU_Partner_Extended()
        ' The same as CU_Partner_List_Extended with LastUpdateSince added first. A Date is a value
        ' type with no nullable marking, so it is always sent as an xs:dateTime and cannot be left
        ' out.
        Dim results() As Object = Me.Invoke("CU_Partner_List_ExtendedDate", New Object() {LastUpdateSince, CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly})
        ' Returns the same record type as the undated search.
        Return CType(results(0),CU_Partner_Extended())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_ExtendedDateAsync(ByVal LastUpdateSince As Date, ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, ByVal category() As String, ByVal BusinessSector() As String, ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean)
        ' Forwards with no user state.
        Me.CU_Partner_List_ExtendedDateAsync(LastUpdateSince, CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_List_ExtendedDateAsync(ByVal LastUpdateSince As Date, ByVal CompanyName As String, ByVal ZipCode As String, ByVal City As String, ByVal Ext_ID As String, ByVal latitude As Single, ByVal longitude As Single, ByVal radiusKM As Integer, ByVal category() As String, ByVal BusinessSector() As String, ByVal CompanyID As String, ByVal pageNo As Integer, ByVal RecordsPerPage As Integer, ByVal LogoOnly As Boolean, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.CU_Partner_List_ExtendedDateOperationCompleted Is Nothing) Then
            ' The cached delegate is OnCU_Partner_List_ExtendedDateOperationCompleted.
            Me.CU_Partner_List_ExtendedDateOperationCompleted = AddressOf Me.OnCU_Partner_List_ExtendedDateOperationCompleted
        End If
        ' LastUpdateSince must stay first in this array, matching its position in the synchronous
        ' signature.
        Me.InvokeAsync("CU_Partner_List_ExtendedDate", New Object() {LastUpdateSince, CompanyName, ZipCode, City, Ext_ID, latitude, longitude, radiusKM, category, BusinessSector, CompanyID, pageNo, RecordsPerPage, LogoOnly}, Me.CU_Partner_List_ExtendedDateOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Handles completion of the date-filtered search.
    ''' </summary>
    Private Sub OnCU_Partner_List_ExtendedDateOperationCompleted(ByVal arg As Object)
        ' With no subscriber the result is dropped.
        If (Not (Me.CU_Partner_List_ExtendedDateCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Partner_List_ExtendedDateCompleted with the copied outcome.
            RaiseEvent CU_Partner_List_ExtendedDateCompleted(Me, New CU_Partner_List_ExtendedDateCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_List_Terminal", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_List_Terminal(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyName As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal TerminalGroup As String) As CU_Terminal_List()
        ' Both filters are nullable, so Nothing is sent as an element marked xsi:nil rather than
        ' an empty string. Whether the service treats those two differently is decided on its
        ' side.
        Dim results() As Object = Me.Invoke("CU_List_Terminal", New Object() {CompanyName, TerminalGroup})
        ' The first returned value is the array of terminal records.
        Return CType(results(0),CU_Terminal_List())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_List_TerminalAsync(ByVal CompanyName As String, ByVal TerminalGroup As String)
        ' Forwards the two filters with a Nothing user state.
        Me.CU_List_TerminalAsync(CompanyName, TerminalGroup, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_List_TerminalAsync(ByVal CompanyName As String, ByVal TerminalGroup As String, ByVal userState As Object)
        ' The delegate is built once and then reused.
        If (Me.CU_List_TerminalOperationCompleted Is Nothing) Then
            ' Binds the field to OnCU_List_TerminalOperationCompleted.
            Me.CU_List_TerminalOperationCompleted = AddressOf Me.OnCU_List_TerminalOperationCompleted
        End If
        ' Sends the filters in the same order as the synchronous CU_List_Terminal.
        Me.InvokeAsync("CU_List_Terminal", New Object() {CompanyName, TerminalGroup}, Me.CU_List_TerminalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for the terminal listing.
    ''' </summary>
    Private Sub OnCU_List_TerminalOperationCompleted(ByVal arg As Object)
        ' Nothing is raised unless CU_List_TerminalCompleted has handlers.
        If (Not (Me.CU_List_TerminalCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises the typed event carrying the result, error, cancel flag and user state.
            RaiseEvent CU_List_TerminalCompleted(Me, New CU_List_TerminalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Partner_Tags_List", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Partner_Tags_List() As CU_Partner_Tags()
        ' Parameterless call: the empty array leaves only the wrapper element in the body.
        Dim results() As Object = Me.Invoke("CU_Partner_Tags_List", New Object(-1) {})
        ' The first returned value is cast to an array of tag records.
        Return CType(results(0),CU_Partner_Tags())
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_Tags_ListAsync()
        ' Shorthand for starting the call with no user state.
        Me.CU_Partner_Tags_ListAsync(Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Partner_Tags_ListAsync(ByVal userState As Object)
        ' Creates the completion delegate on first use.
        If (Me.CU_Partner_Tags_ListOperationCompleted Is Nothing) Then
            ' The delegate targets OnCU_Partner_Tags_ListOperationCompleted.
            Me.CU_Partner_Tags_ListOperationCompleted = AddressOf Me.OnCU_Partner_Tags_ListOperationCompleted
        End If
        ' Starts the request in the background and returns at once.
        Me.InvokeAsync("CU_Partner_Tags_List", New Object(-1) {}, Me.CU_Partner_Tags_ListOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for the tag listing.
    ''' </summary>
    Private Sub OnCU_Partner_Tags_ListOperationCompleted(ByVal arg As Object)
        ' The result is lost if nothing is subscribed.
        If (Not (Me.CU_Partner_Tags_ListCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data from InvokeAsync.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Partner_Tags_ListCompleted with the wrapped outcome.
            RaiseEvent CU_Partner_Tags_ListCompleted(Me, New CU_Partner_Tags_ListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Add_Terminal", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Terminal(ByVal CompanyID As Integer, ByVal BranchID As Integer, ByVal TerminalID As String, ByVal TerminalGroup As Integer, ByVal Consumer As Boolean, ByVal Producer As Boolean) As CU_Terminal
        ' Integer and Boolean arguments are always sent with their values. TerminalID carries no
        ' IsNullable marking, so when it is Nothing its element is omitted from the request
        ' instead of being sent as nil. TerminalGroup is an Integer here, unlike the String filter
        ' of CU_List_Terminal.
        Dim results() As Object = Me.Invoke("CU_Add_Terminal", New Object() {CompanyID, BranchID, TerminalID, TerminalGroup, Consumer, Producer})
        ' Returns a single CU_Terminal rather than an array.
        Return CType(results(0),CU_Terminal)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_TerminalAsync(ByVal CompanyID As Integer, ByVal BranchID As Integer, ByVal TerminalID As String, ByVal TerminalGroup As Integer, ByVal Consumer As Boolean, ByVal Producer As Boolean)
        ' Forwards all six arguments with no user state.
        Me.CU_Add_TerminalAsync(CompanyID, BranchID, TerminalID, TerminalGroup, Consumer, Producer, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_TerminalAsync(ByVal CompanyID As Integer, ByVal BranchID As Integer, ByVal TerminalID As String, ByVal TerminalGroup As Integer, ByVal Consumer As Boolean, ByVal Producer As Boolean, ByVal userState As Object)
        ' Caches the delegate on first use.
        If (Me.CU_Add_TerminalOperationCompleted Is Nothing) Then
            ' Binds the field to OnCU_Add_TerminalOperationCompleted.
            Me.CU_Add_TerminalOperationCompleted = AddressOf Me.OnCU_Add_TerminalOperationCompleted
        End If
        ' The argument order mirrors the synchronous CU_Add_Terminal.
        Me.InvokeAsync("CU_Add_Terminal", New Object() {CompanyID, BranchID, TerminalID, TerminalGroup, Consumer, Producer}, Me.CU_Add_TerminalOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for adding a terminal.
    ''' </summary>
    Private Sub OnCU_Add_TerminalOperationCompleted(ByVal arg As Object)
        ' Without handlers a server error from the add is never surfaced.
        If (Not (Me.CU_Add_TerminalCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Add_TerminalCompleted with the copied outcome.
            RaiseEvent CU_Add_TerminalCompleted(Me, New CU_Add_TerminalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Add_TerminalGroup", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_TerminalGroup(<System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal TerminalGroup As String, ByVal Active As Integer, ByVal Description As String, ByVal displayText As String, ByVal receiptText1 As String, ByVal receiptText2 As String, ByVal GroupUsage As TerminalGroupUsage) As CU_TerminalGroup
        ' GroupUsage is an enum, so it is written as its XML enumeration name rather than its
        ' number. Only TerminalGroup is sent as nil when Nothing; the other strings are omitted
        ' when Nothing.
        Dim results() As Object = Me.Invoke("CU_Add_TerminalGroup", New Object() {TerminalGroup, Active, Description, displayText, receiptText1, receiptText2, GroupUsage})
        ' Returns the single group record from the first result element.
        Return CType(results(0),CU_TerminalGroup)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_TerminalGroupAsync(ByVal TerminalGroup As String, ByVal Active As Integer, ByVal Description As String, ByVal displayText As String, ByVal receiptText1 As String, ByVal receiptText2 As String, ByVal GroupUsage As TerminalGroupUsage)
        ' Forwards with a Nothing user state.
        Me.CU_Add_TerminalGroupAsync(TerminalGroup, Active, Description, displayText, receiptText1, receiptText2, GroupUsage, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_TerminalGroupAsync(ByVal TerminalGroup As String, ByVal Active As Integer, ByVal Description As String, ByVal displayText As String, ByVal receiptText1 As String, ByVal receiptText2 As String, ByVal GroupUsage As TerminalGroupUsage, ByVal userState As Object)
        ' Caches the completion delegate.
        If (Me.CU_Add_TerminalGroupOperationCompleted Is Nothing) Then
            ' The delegate targets OnCU_Add_TerminalGroupOperationCompleted.
            Me.CU_Add_TerminalGroupOperationCompleted = AddressOf Me.OnCU_Add_TerminalGroupOperationCompleted
        End If
        ' Keeps the same argument order as the synchronous CU_Add_TerminalGroup.
        Me.InvokeAsync("CU_Add_TerminalGroup", New Object() {TerminalGroup, Active, Description, displayText, receiptText1, receiptText2, GroupUsage}, Me.CU_Add_TerminalGroupOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for adding a terminal group.
    ''' </summary>
    Private Sub OnCU_Add_TerminalGroupOperationCompleted(ByVal arg As Object)
        ' Skips raising when no handler is attached.
        If (Not (Me.CU_Add_TerminalGroupCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Add_TerminalGroupCompleted.
            RaiseEvent CU_Add_TerminalGroupCompleted(Me, New CU_Add_TerminalGroupCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Add_Modify_Partner", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Modify_Partner(ByVal CompanyID As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyName As String, ByVal active As Integer, ByVal InternalID As String, <System.Xml.Serialization.XmlElementAttribute("BusinessSector", IsNullable:=true)> ByVal BusinessSector() As String, ByVal PhoneNumer As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal Country As String, ByVal Language As String, ByVal ReceiveStats As Boolean, ByVal ShowPartner As Boolean, ByVal ReceiveInvoice As Boolean, ByVal ChargeTX As Boolean, ByVal CompanyEmail As String, ByVal Web As String, ByVal BankName As String, ByVal IBAN As String, ByVal BIC As String, ByVal latitude As Double, ByVal longitute As Double, ByVal CompanyNameOnInvoice As String, ByVal CompanyContactPersonOnInvoice As String, ByVal InvoiceStreet As String, ByVal InvoiceZIP As String, ByVal InvoiceCity As String, ByVal InvoiceMail As String, ByVal VATID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal logo() As Byte, ByVal Payment As PaymentType, ByVal Category() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Admin_User As CU_Add_Modify_Partner_User, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RuleSET As String) As CU_Add_Modify_Partner_Result
        ' Parameter names become element names, so spellings such as PhoneNumer and longitute must
        ' stay as declared. logo is sent as base64 text, and Payment as its enum name.
        ' BusinessSector is flat repeated elements, but Category has no XmlElement attribute, so
        ' it is wrapped in one Category element with string children. Admin_User and RuleSET go as
        ' nil when Nothing.
        Dim results() As Object = Me.Invoke("CU_Add_Modify_Partner", New Object() {CompanyID, CompanyName, active, InternalID, BusinessSector, PhoneNumer, Street, ZIP, City, Country, Language, ReceiveStats, ShowPartner, ReceiveInvoice, ChargeTX, CompanyEmail, Web, BankName, IBAN, BIC, latitude, longitute, CompanyNameOnInvoice, CompanyContactPersonOnInvoice, InvoiceStreet, InvoiceZIP, InvoiceCity, InvoiceMail, VATID, logo, Payment, Category, Admin_User, RuleSET})
        ' The result object comes from the first returned element.
        Return CType(results(0),CU_Add_Modify_Partner_Result)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Modify_PartnerAsync(ByVal CompanyID As Integer, ByVal CompanyName As String, ByVal active As Integer, ByVal InternalID As String, ByVal BusinessSector() As String, ByVal PhoneNumer As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal Country As String, ByVal Language As String, ByVal ReceiveStats As Boolean, ByVal ShowPartner As Boolean, ByVal ReceiveInvoice As Boolean, ByVal ChargeTX As Boolean, ByVal CompanyEmail As String, ByVal Web As String, ByVal BankName As String, ByVal IBAN As String, ByVal BIC As String, ByVal latitude As Double, ByVal longitute As Double, ByVal CompanyNameOnInvoice As String, ByVal CompanyContactPersonOnInvoice As String, ByVal InvoiceStreet As String, ByVal InvoiceZIP As String, ByVal InvoiceCity As String, ByVal InvoiceMail As String, ByVal VATID As String, ByVal logo() As Byte, ByVal Payment As PaymentType, ByVal Category() As String, ByVal Admin_User As CU_Add_Modify_Partner_User, ByVal RuleSET As String)
        ' Forwards the long argument list unchanged and adds Nothing as the user state.
        Me.CU_Add_Modify_PartnerAsync(CompanyID, CompanyName, active, InternalID, BusinessSector, PhoneNumer, Street, ZIP, City, Country, Language, ReceiveStats, ShowPartner, ReceiveInvoice, ChargeTX, CompanyEmail, Web, BankName, IBAN, BIC, latitude, longitute, CompanyNameOnInvoice, CompanyContactPersonOnInvoice, InvoiceStreet, InvoiceZIP, InvoiceCity, InvoiceMail, VATID, logo, Payment, Category, Admin_User, RuleSET, Nothing)
    End Sub
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Modify_PartnerAsync(ByVal CompanyID As Integer, ByVal CompanyName As String, ByVal active As Integer, ByVal InternalID As String, ByVal BusinessSector() As String, ByVal PhoneNumer As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal Country As String, ByVal Language As String, ByVal ReceiveStats As Boolean, ByVal ShowPartner As Boolean, ByVal ReceiveInvoice As Boolean, ByVal ChargeTX As Boolean, ByVal CompanyEmail As String, ByVal Web As String, ByVal BankName As String, ByVal IBAN As String, ByVal BIC As String, ByVal latitude As Double, ByVal longitute As Double, ByVal CompanyNameOnInvoice As String, ByVal CompanyContactPersonOnInvoice As String, ByVal InvoiceStreet As String, ByVal InvoiceZIP As String, ByVal InvoiceCity As String, ByVal InvoiceMail As String, ByVal VATID As String, ByVal logo() As Byte, ByVal Payment As PaymentType, ByVal Category() As String, ByVal Admin_User As CU_Add_Modify_Partner_User, ByVal RuleSET As String, ByVal userState As Object)
        ' Caches the completion delegate on first use.
        If (Me.CU_Add_Modify_PartnerOperationCompleted Is Nothing) Then
            ' Binds the field to OnCU_Add_Modify_PartnerOperationCompleted.
            Me.CU_Add_Modify_PartnerOperationCompleted = AddressOf Me.OnCU_Add_Modify_PartnerOperationCompleted
        End If
        ' With this many positional arguments, a single swapped pair of same-typed values, such as
        ' Street and ZIP, would compile and still send wrong data, so the order must match the
        ' synchronous signature exactly.
        Me.InvokeAsync("CU_Add_Modify_Partner", New Object() {CompanyID, CompanyName, active, InternalID, BusinessSector, PhoneNumer, Street, ZIP, City, Country, Language, ReceiveStats, ShowPartner, ReceiveInvoice, ChargeTX, CompanyEmail, Web, BankName, IBAN, BIC, latitude, longitute, CompanyNameOnInvoice, CompanyContactPersonOnInvoice, InvoiceStreet, InvoiceZIP, InvoiceCity, InvoiceMail, VATID, logo, Payment, Category, Admin_User, RuleSET}, Me.CU_Add_Modify_PartnerOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Completion routine for adding or modifying a partner.
    ''' </summary>
    Private Sub OnCU_Add_Modify_PartnerOperationCompleted(ByVal arg As Object)
        ' No handler means the result and any error are dropped.
        If (Not (Me.CU_Add_Modify_PartnerCompletedEvent) Is Nothing) Then
            ' Unboxes the completion data.
            Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
            ' Raises CU_Add_Modify_PartnerCompleted with the wrapped outcome.
            RaiseEvent CU_Add_Modify_PartnerCompleted(Me, New CU_Add_Modify_PartnerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
        End If
    End Sub
    
    '''<remarks/>
    <System.Web.Services.Protocols.SoapHeaderAttribute("AuthSoapHd3Value"),  _
     System.Web.Services.Protocols.SoapDocumentMethodAttribute("https://loyalty.brain-behind.com/CU_Add_Modify_PartnerParams", RequestNamespace:="https://loyalty.brain-behind.com", ResponseNamespace:="https://loyalty.brain-behind.com", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
    Public Function CU_Add_Modify_PartnerParams(ByVal CompanyID As Integer, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal CompanyName As String, ByVal active As Integer, ByVal InternalID As String, <System.Xml.Serialization.XmlElementAttribute("BusinessSector", IsNullable:=true)> ByVal BusinessSector() As String, ByVal PhoneNumer As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal Country As String, ByVal Language As String, ByVal ReceiveStats As Boolean, ByVal ShowPartner As Boolean, ByVal ReceiveInvoice As Boolean, ByVal ChargeTX As Boolean, ByVal CompanyEmail As String, ByVal Web As String, ByVal BankName As String, ByVal IBAN As String, ByVal BIC As String, ByVal latitude As Double, ByVal longitute As Double, ByVal CompanyNameOnInvoice As String, ByVal CompanyContactPersonOnInvoice As String, ByVal InvoiceStreet As String, ByVal InvoiceZIP As String, ByVal InvoiceCity As String, ByVal InvoiceMail As String, ByVal VATID As String, <System.Xml.Serialization.XmlElementAttribute(DataType:="base64Binary")> ByVal logo() As Byte, ByVal Payment As PaymentType, ByVal Category() As String, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal Admin_User As CU_Add_Modify_Partner_User, <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)> ByVal RuleSET As String, <System.Xml.Serialization.XmlElementAttribute("AdditionalData", IsNullable:=true)> ByVal AdditionalData() As String) As CU_Add_Modify_Partner_Result
        ' Identical to CU_Add_Modify_Partner except that AdditionalData is appended last, as flat
        ' repeated AdditionalData elements, and the operation name differs.
        Dim results() As Object = Me.Invoke("CU_Add_Modify_PartnerParams", New Object() {CompanyID, CompanyName, active, InternalID, BusinessSector, PhoneNumer, Street, ZIP, City, Country, Language, ReceiveStats, ShowPartner, ReceiveInvoice, ChargeTX, CompanyEmail, Web, BankName, IBAN, BIC, latitude, longitute, CompanyNameOnInvoice, CompanyContactPersonOnInvoice, InvoiceStreet, InvoiceZIP, InvoiceCity, InvoiceMail, VATID, logo, Payment, Category, Admin_User, RuleSET, AdditionalData})
        ' Returns the same result type as CU_Add_Modify_Partner.
        Return CType(results(0),CU_Add_Modify_Partner_Result)
    End Function
    
    '''<remarks/>
    Public Overloads Sub CU_Add_Modify_PartnerParamsAsync(ByVal CompanyID As Integer, ByVal CompanyName As String, ByVal active As Integer, ByVal InternalID As String, ByVal BusinessSector() As String, ByVal PhoneNumer As String, ByVal Street As String, ByVal ZIP As String, ByVal City As String, ByVal Country As String, ByVal Language As String, ByVal ReceiveStats As Boolean, ByVal ShowPartner As Boolean, ByVal ReceiveInvoice As Boolean, ByVal ChargeTX As Boolean, ByVal CompanyEmail As String, ByVal Web As String, ByVal BankName As String, ByVal IBAN As String, ByVal BIC As String, ByVal latitude As Double, ByVal longitute As Double, ByVal CompanyNameOnInvoice As String, ByVal CompanyContactPersonOnInvoice As String, ByVal InvoiceStreet As String, ByVal InvoiceZIP As String, ByVal InvoiceCity As String, ByVal InvoiceMail As String, ByVal VATID As String, ByVal logo() As Byte, ByVal Payment As PaymentType, ByVal Category() As String, ByVal Admin_User As CU_Add_Modify_Partner_User, ByVal RuleSET As String, ByVal AdditionalData() As String)
        ' Forwards every argument, AdditionalData included, with a Nothing user state.
        Me.CU_Add_Modify_PartnerParamsAsync(CompanyID, CompanyName, active, InternalID, BusinessSector, PhoneNumer, Street, ZIP, City, Country, Language, ReceiveStats, ShowPartner, ReceiveInvoice, ChargeTX, CompanyEmail, Web, BankName, IBAN, BIC, latitude, longitute, CompanyNameOnInvoice, CompanyContactPersonOnInvoice, InvoiceStreet, InvoiceZIP, InvoiceCity, InvoiceMail, VATID, logo, Payment, Category, Admin_User, RuleSET, AdditionalData, Nothing)
    End Sub
    
End Class
