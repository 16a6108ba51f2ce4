Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' XmlSerializer maps only the public read-write properties. Each one becomes an element named
''' exactly like the property, in the namespace given here, written in declaration order.
''' Renaming or reordering properties changes the XML that is exchanged with the service.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Terminal_Configuration
    Inherits CU_BaseResponse
    
    ''' <summary>
    ''' These backing fields are what SerializableAttribute's runtime serialization stores.
    ''' Renaming them breaks instances stored that way. XmlSerializer ignores them and uses the
    ''' properties.
    ''' </summary>
    Private activeField As String
    
    Private consumeVoucherPasswordModeField As String
    
    Private currencyCodeField As String
    
    Private encryptionLookupKeyField As String
    
    Private endOfDayModeField As String
    
    Private endOfDayPasswordChangeField As String
    
    Private endOfDayPasswordModeField As String
    
    Private hostnameField As String
    
    Private ipField As String
    
    Private isContactLessEnabledField As String
    
    Private isSixEnabledField As String
    
    Private languageField As String
    
    Private passwordMerchantField As String
    
    Private passwordCashierField As String
    
    Private passwordTechnicianField As String
    
    Private portField As String
    
    Private prefixField As String
    
    Private protocolField As String
    
    Private pictureField As String
    
    Private projectNameField As String
    
    Private receiptModeField As String
    
    Private terminalGroupIdField As String
    
    Private terminalIdField As String
    
    Private valueDisplayModeField As String
    
    Private zvtAdditionalDataModeField As String
    
    Private zvtSplitPaymentModeField As String
    
    Private zvtTerminalModeField As String
    
    ''' <summary>
    ''' Every setting arrives as text, including flags, ports and modes, and the caller parses
    ''' them. Nothing means the element was absent from the reply. An empty element reads as an
    ''' empty string instead.
    ''' </summary>
    Public Property Active() As String
        Get
            Return Me.activeField
        End Get
        Set
            Me.activeField = value
        End Set
    End Property
    
    Public Property ConsumeVoucherPasswordMode() As String
        Get
            Return Me.consumeVoucherPasswordModeField
        End Get
        Set
            Me.consumeVoucherPasswordModeField = value
        End Set
    End Property
    
    Public Property CurrencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
    
    Public Property EncryptionLookupKey() As String
        Get
            Return Me.encryptionLookupKeyField
        End Get
        Set
            Me.encryptionLookupKeyField = value
        End Set
    End Property
    
    Public Property EndOfDayMode() As String
        Get
            Return Me.endOfDayModeField
        End Get
        Set
            Me.endOfDayModeField = value
        End Set
    End Property
    
    Public Property EndOfDayPasswordChange() As String
        Get
            Return Me.endOfDayPasswordChangeField
        End Get
        Set
            Me.endOfDayPasswordChangeField = value
        End Set
    End Property
    
    Public Property EndOfDayPasswordMode() As String
        Get
            Return Me.endOfDayPasswordModeField
        End Get
        Set
            Me.endOfDayPasswordModeField = value
        End Set
    End Property
    
    Public Property Hostname() As String
        Get
            Return Me.hostnameField
        End Get
        Set
            Me.hostnameField = value
        End Set
    End Property
    
    Public Property IP() As String
        Get
            Return Me.ipField
        End Get
        Set
            Me.ipField = value
        End Set
    End Property
    
    Public Property IsContactLessEnabled() As String
        Get
            Return Me.isContactLessEnabledField
        End Get
        Set
            Me.isContactLessEnabledField = value
        End Set
    End Property
    
    Public Property IsSixEnabled() As String
        Get
            Return Me.isSixEnabledField
        End Get
        Set
            Me.isSixEnabledField = value
        End Set
    End Property
    
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    Public Property PasswordMerchant() As String
        Get
            Return Me.passwordMerchantField
        End Get
        Set
            Me.passwordMerchantField = value
        End Set
    End Property
    
    Public Property PasswordCashier() As String
        Get
            Return Me.passwordCashierField
        End Get
        Set
            Me.passwordCashierField = value
        End Set
    End Property
    
    Public Property PasswordTechnician() As String
        Get
            Return Me.passwordTechnicianField
        End Get
        Set
            Me.passwordTechnicianField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String, not a number. Range checks and conversion happen wherever the port is used.
    ''' With Option Strict Off an implicit conversion compiles, but non-numeric text throws
    ''' InvalidCastException at run time.
    ''' </summary>
    Public Property Port() As String
        Get
            Return Me.portField
        End Get
        Set
            Me.portField = value
        End Set
    End Property
    
    Public Property Prefix() As String
        Get
            Return Me.prefixField
        End Get
        Set
            Me.prefixField = value
        End Set
    End Property
    
    Public Property Protocol() As String
        Get
            Return Me.protocolField
        End Get
        Set
            Me.protocolField = value
        End Set
    End Property
    
    Public Property Picture() As String
        Get
            Return Me.pictureField
        End Get
        Set
            Me.pictureField = value
        End Set
    End Property
    
    Public Property ProjectName() As String
        Get
            Return Me.projectNameField
        End Get
        Set
            Me.projectNameField = value
        End Set
    End Property
    
    Public Property ReceiptMode() As String
        Get
            Return Me.receiptModeField
        End Get
        Set
            Me.receiptModeField = value
        End Set
    End Property
    
    Public Property TerminalGroupId() As String
        Get
            Return Me.terminalGroupIdField
        End Get
        Set
            Me.terminalGroupIdField = value
        End Set
    End Property
    
    Public Property TerminalId() As String
        Get
            Return Me.terminalIdField
        End Get
        Set
            Me.terminalIdField = value
        End Set
    End Property
    
    Public Property ValueDisplayMode() As String
        Get
            Return Me.valueDisplayModeField
        End Get
        Set
            Me.valueDisplayModeField = value
        End Set
    End Property
    
    Public Property ZvtAdditionalDataMode() As String
        Get
            Return Me.zvtAdditionalDataModeField
        End Get
        Set
            Me.zvtAdditionalDataModeField = value
        End Set
    End Property
    
    Public Property ZvtSplitPaymentMode() As String
        Get
            Return Me.zvtSplitPaymentModeField
        End Get
        Set
            Me.zvtSplitPaymentModeField = value
        End Set
    End Property
    
    Public Property ZvtTerminalMode() As String
        Get
            Return Me.zvtTerminalModeField
        End Get
        Set
            Me.zvtTerminalModeField = value
        End Set
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Product
    Inherits CU_BaseResponse
    
    Private systemIdField As Integer
    
    Private code1Field As String
    
    Private code2Field As String
    
    ''' <summary>
    ''' Integer here, while the request types carry SystemId as a String. A missing element
    ''' reads as 0, not Nothing, so 0 and absence look the same.
    ''' </summary>
    Public Property SystemId() As Integer
        Get
            Return Me.systemIdField
        End Get
        Set
            Me.systemIdField = value
        End Set
    End Property
    
    Public Property Code1() As String
        Get
            Return Me.code1Field
        End Get
        Set
            Me.code1Field = value
        End Set
    End Property
    
    Public Property Code2() As String
        Get
            Return Me.code2Field
        End Get
        Set
            Me.code2Field = value
        End Set
    End Property
End Class

''' <summary>
''' XmlInclude lets XmlSerializer write and read the two derived receipt types where
''' CU_BaseReceipt is the declared type, using xsi:type. Dropping either one makes that subtype
''' fail to serialize, and makes a reply tagged with it fail to deserialize.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Consume_Voucher_Internal)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Consume_Voucher_Response))>  _
Public Class CU_BaseReceipt
    Inherits CU_BaseResponse
    
    ''' <summary>
    ''' A Date has no Nothing state and always serializes. If it is never set it goes out as
    ''' 0001-01-01T00:00:00. When read back, the Kind of the value follows the zone in the text.
    ''' </summary>
    Private dateTimeField As Date
    
    Private receiptField As String
    
    Private messageField As String
    
    Private requestIDField As String
    
    Private transactionIdField As String
    
    Public Property DateTime() As Date
        Get
            Return Me.dateTimeField
        End Get
        Set
            Me.dateTimeField = value
        End Set
    End Property
    
    Public Property Receipt() As String
        Get
            Return Me.receiptField
        End Get
        Set
            Me.receiptField = value
        End Set
    End Property
    
    Public Property Message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Spelled RequestID here but RequestId in CU_BaseRequest. XML element names are
    ''' case-sensitive, so these are two different elements.
    ''' </summary>
    Public Property RequestID() As String
        Get
            Return Me.requestIDField
        End Get
        Set
            Me.requestIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TransactionId here, TransactionID in CU_Consume_VoucherRequest. The case difference
    ''' makes them separate XML elements.
    ''' </summary>
    Public Property TransactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Includes the response subtype as well, so it can travel where this type is declared.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Consume_Voucher_Response))>  _
Public Class CU_Consume_Voucher_Internal
    Inherits CU_BaseReceipt
    
    ''' <summary>
    ''' Whole cents. For example, 12.50 in the currency is 1250. An absent element reads as 0,
    ''' which looks the same as a zero redemption. The Integer tops out at 2,147,483,647 cents,
    ''' which is 21,474,836.47.
    ''' </summary>
    Private consumedAmountCentField As Integer
    
    Public Property ConsumedAmountCent() As Integer
        Get
            Return Me.consumedAmountCentField
        End Get
        Set
            Me.consumedAmountCentField = value
        End Set
    End Property
End Class

''' <summary>
''' Adds no members. Its own XML type name is all that tells it apart from
''' CU_Consume_Voucher_Internal on the wire.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Consume_Voucher_Response
    Inherits CU_Consume_Voucher_Internal
    
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_PrintAtHomeResponse
    Inherits CU_BaseResponse
    
    Private emailField As String
    
    Private cardIdField As String
    
    Private printAtHomeDownloadLinkField As String
    
    ''' <summary>
    ''' With IsNullable, Nothing is written as an element carrying xsi:nil="true" instead of
    ''' being left out. xsi:nil reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CardId() As String
        Get
            Return Me.cardIdField
        End Get
        Set
            Me.cardIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property PrintAtHomeDownloadLink() As String
        Get
            Return Me.printAtHomeDownloadLinkField
        End Get
        Set
            Me.printAtHomeDownloadLinkField = value
        End Set
    End Property
End Class

''' <summary>
''' Ticket details attached to print-at-home requests through their TicketFields property.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_AdditionalFields
    
    Private kartenIDField As String
    
    Private mSTSatzField As String
    
    ''' <summary>
    ''' All three Date members of this type have no Nothing state. When unset they serialize as
    ''' 0001-01-01T00:00:00, so an attached instance always sends all three dates.
    ''' </summary>
    Private gueltigAbField As Date
    
    Private gueltigBisField As Date
    
    Private kaufDatumField As Date
    
    Private transaktionsIDField As String
    
    Private ticketIDField As String
    
    Private ticketNameField As String
    
    Private freiText1Field As String
    
    Private freiText2Field As String
    
    Private freiText3Field As String
    
    Public Property KartenID() As String
        Get
            Return Me.kartenIDField
        End Get
        Set
            Me.kartenIDField = value
        End Set
    End Property
    
    Public Property MSTSatz() As String
        Get
            Return Me.mSTSatzField
        End Get
        Set
            Me.mSTSatzField = value
        End Set
    End Property
    
    Public Property GueltigAb() As Date
        Get
            Return Me.gueltigAbField
        End Get
        Set
            Me.gueltigAbField = value
        End Set
    End Property
    
    Public Property GueltigBis() As Date
        Get
            Return Me.gueltigBisField
        End Get
        Set
            Me.gueltigBisField = value
        End Set
    End Property
    
    Public Property KaufDatum() As Date
        Get
            Return Me.kaufDatumField
        End Get
        Set
            Me.kaufDatumField = value
        End Set
    End Property
    
    Public Property TransaktionsID() As String
        Get
            Return Me.transaktionsIDField
        End Get
        Set
            Me.transaktionsIDField = value
        End Set
    End Property
    
    Public Property TicketID() As String
        Get
            Return Me.ticketIDField
        End Get
        Set
            Me.ticketIDField = value
        End Set
    End Property
    
    Public Property TicketName() As String
        Get
            Return Me.ticketNameField
        End Get
        Set
            Me.ticketNameField = value
        End Set
    End Property
    
    Public Property FreiText1() As String
        Get
            Return Me.freiText1Field
        End Get
        Set
            Me.freiText1Field = value
        End Set
    End Property
    
    Public Property FreiText2() As String
        Get
            Return Me.freiText2Field
        End Get
        Set
            Me.freiText2Field = value
        End Set
    End Property
    
    Public Property FreiText3() As String
        Get
            Return Me.freiText3Field
        End Get
        Set
            Me.freiText3Field = value
        End Set
    End Property
End Class

''' <summary>
''' Every member is a String without IsNullable. Unset members are left out of the XML rather
''' than sent as empty elements.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_User
    
    Private sexField As String
    
    Private preNameField As String
    
    Private nameField As String
    
    Private cardIDField As String
    
    Private systemIDField As String
    
    Private languageField As String
    
    Private emailField As String
    
    Private roleIDField As String
    
    Private telefonField As String
    
    Private strasseField As String
    
    Private pLZField As String
    
    Private ortField As String
    
    Private landField As String
    
    Private aboField As String
    
    Private interesseField As String
    
    Private errorField As String
    
    Public Property Sex() As String
        Get
            Return Me.sexField
        End Get
        Set
            Me.sexField = value
        End Set
    End Property
    
    Public Property PreName() As String
        Get
            Return Me.preNameField
        End Get
        Set
            Me.preNameField = value
        End Set
    End Property
    
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    Public Property CardID() As String
        Get
            Return Me.cardIDField
        End Get
        Set
            Me.cardIDField = value
        End Set
    End Property
    
    Public Property SystemID() As String
        Get
            Return Me.systemIDField
        End Get
        Set
            Me.systemIDField = value
        End Set
    End Property
    
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    Public Property RoleID() As String
        Get
            Return Me.roleIDField
        End Get
        Set
            Me.roleIDField = value
        End Set
    End Property
    
    Public Property Telefon() As String
        Get
            Return Me.telefonField
        End Get
        Set
            Me.telefonField = value
        End Set
    End Property
    
    Public Property Strasse() As String
        Get
            Return Me.strasseField
        End Get
        Set
            Me.strasseField = value
        End Set
    End Property
    
    Public Property PLZ() As String
        Get
            Return Me.pLZField
        End Get
        Set
            Me.pLZField = value
        End Set
    End Property
    
    Public Property Ort() As String
        Get
            Return Me.ortField
        End Get
        Set
            Me.ortField = value
        End Set
    End Property
    
    Public Property Land() As String
        Get
            Return Me.landField
        End Get
        Set
            Me.landField = value
        End Set
    End Property
    
    Public Property Abo() As String
        Get
            Return Me.aboField
        End Get
        Set
            Me.aboField = value
        End Set
    End Property
    
    Public Property Interesse() As String
        Get
            Return Me.interesseField
        End Get
        Set
            Me.interesseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The brackets escape the Visual Basic keyword Error. The XML element is still named
    ''' "error", in lower case unlike the other members.
    ''' </summary>
    Public Property [error]() As String
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
End Class

''' <summary>
''' MustInherit, so XmlSerializer never creates this type directly. Every request on the wire is
''' one of the four included subtypes. When it is sent through a member declared as
''' CU_BaseRequest, it is tagged with xsi:type. A new subtype needs its own XmlInclude here, or
''' serializing it fails with InvalidOperationException.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_PrintAtHomeDynamicRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_PrintAtHomeTicketRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Consume_VoucherRequest)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_PrintAtHomeRequest))>  _
Public MustInherit Class CU_BaseRequest
    
    Private requestIdField As String
    
    Private systemIdField As String
    
    ''' <summary>
    ''' Nothing is sent as an element with xsi:nil="true" rather than omitted. The same applies
    ''' to SystemId below.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property RequestId() As String
        Get
            Return Me.requestIdField
        End Get
        Set
            Me.requestIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property SystemId() As String
        Get
            Return Me.systemIdField
        End Get
        Set
            Me.systemIdField = value
        End Set
    End Property
End Class

''' <summary>
''' Carries the same members as CU_PrintAtHomeTicketRequest, plus UseCase, MailanShopOwner and
''' PDFperPost. The three print-at-home requests are distinct XML types, so copying values
''' between them is done member by member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_PrintAtHomeDynamicRequest
    Inherits CU_BaseRequest
    
    Private useCaseField As String
    
    ''' <summary>
    ''' Both Boolean members below always serialize, as false unless set. Their absence cannot
    ''' be expressed.
    ''' </summary>
    Private mailanShopOwnerField As Boolean
    
    Private pDFperPostField As Boolean
    
    Private encryptionField As String
    
    Private firmaIdField As String
    
    Private couponIdField As String
    
    Private customerEmailField As String
    
    Private couponAmountField As Integer
    
    Private couponAmountTextField As String
    
    Private barCodeTextField As String
    
    Private terminalIdField As String
    
    Private terminalGroupField As String
    
    Private vendorEmailField As String
    
    Private voucherNameField As String
    
    Private customerField As CU_User
    
    Private ticketFieldsField As CU_AdditionalFields
    
    ''' <summary>
    ''' A String here, unlike the UseCase-typed member of CU_Consume_VoucherRequest.
    ''' </summary>
    Public Property UseCase() As String
        Get
            Return Me.useCaseField
        End Get
        Set
            Me.useCaseField = value
        End Set
    End Property
    
    Public Property MailanShopOwner() As Boolean
        Get
            Return Me.mailanShopOwnerField
        End Get
        Set
            Me.mailanShopOwnerField = value
        End Set
    End Property
    
    Public Property PDFperPost() As Boolean
        Get
            Return Me.pDFperPostField
        End Get
        Set
            Me.pDFperPostField = value
        End Set
    End Property
    
    Public Property Encryption() As String
        Get
            Return Me.encryptionField
        End Get
        Set
            Me.encryptionField = value
        End Set
    End Property
    
    Public Property FirmaId() As String
        Get
            Return Me.firmaIdField
        End Get
        Set
            Me.firmaIdField = value
        End Set
    End Property
    
    Public Property CouponId() As String
        Get
            Return Me.couponIdField
        End Get
        Set
            Me.couponIdField = value
        End Set
    End Property
    
    Public Property CustomerEmail() As String
        Get
            Return Me.customerEmailField
        End Get
        Set
            Me.customerEmailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' An Integer, so it is always sent, as 0 if unset. CouponAmountText travels separately,
    ''' and nothing here keeps the two in step.
    ''' </summary>
    Public Property CouponAmount() As Integer
        Get
            Return Me.couponAmountField
        End Get
        Set
            Me.couponAmountField = value
        End Set
    End Property
    
    Public Property CouponAmountText() As String
        Get
            Return Me.couponAmountTextField
        End Get
        Set
            Me.couponAmountTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BarCodeText() As String
        Get
            Return Me.barCodeTextField
        End Get
        Set
            Me.barCodeTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TerminalId() As String
        Get
            Return Me.terminalIdField
        End Get
        Set
            Me.terminalIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TerminalGroup() As String
        Get
            Return Me.terminalGroupField
        End Get
        Set
            Me.terminalGroupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Lacks IsNullable, so Nothing leaves the element out. Its nullable neighbours send
    ''' xsi:nil instead.
    ''' </summary>
    Public Property VendorEmail() As String
        Get
            Return Me.vendorEmailField
        End Get
        Set
            Me.vendorEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VoucherName() As String
        Get
            Return Me.voucherNameField
        End Get
        Set
            Me.voucherNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The nested object is serialized with all its members. Nothing sends an xsi:nil element
    ''' for it.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Customer() As CU_User
        Get
            Return Me.customerField
        End Get
        Set
            Me.customerField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nothing sends xsi:nil. A set instance always includes its three dates.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TicketFields() As CU_AdditionalFields
        Get
            Return Me.ticketFieldsField
        End Get
        Set
            Me.ticketFieldsField = value
        End Set
    End Property
End Class

''' <summary>
''' The print-at-home request with ticket details. It has no UseCase and none of the two Boolean
''' flags of the dynamic request.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_PrintAtHomeTicketRequest
    Inherits CU_BaseRequest
    
    Private encryptionField As String
    
    Private firmaIdField As String
    
    Private couponIdField As String
    
    Private customerEmailField As String
    
    ''' <summary>
    ''' Always serialized, as 0 unless set.
    ''' </summary>
    Private couponAmountField As Integer
    
    Private couponAmountTextField As String
    
    Private barCodeTextField As String
    
    Private terminalIdField As String
    
    Private terminalGroupField As String
    
    Private vendorEmailField As String
    
    Private voucherNameField As String
    
    Private customerField As CU_User
    
    Private ticketFieldsField As CU_AdditionalFields
    
    Public Property Encryption() As String
        Get
            Return Me.encryptionField
        End Get
        Set
            Me.encryptionField = value
        End Set
    End Property
    
    Public Property FirmaId() As String
        Get
            Return Me.firmaIdField
        End Get
        Set
            Me.firmaIdField = value
        End Set
    End Property
    
    Public Property CouponId() As String
        Get
            Return Me.couponIdField
        End Get
        Set
            Me.couponIdField = value
        End Set
    End Property
    
    Public Property CustomerEmail() As String
        Get
            Return Me.customerEmailField
        End Get
        Set
            Me.customerEmailField = value
        End Set
    End Property
    
    Public Property CouponAmount() As Integer
        Get
            Return Me.couponAmountField
        End Get
        Set
            Me.couponAmountField = value
        End Set
    End Property
    
    Public Property CouponAmountText() As String
        Get
            Return Me.couponAmountTextField
        End Get
        Set
            Me.couponAmountTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BarCodeText() As String
        Get
            Return Me.barCodeTextField
        End Get
        Set
            Me.barCodeTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TerminalId() As String
        Get
            Return Me.terminalIdField
        End Get
        Set
            Me.terminalIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TerminalGroup() As String
        Get
            Return Me.terminalGroupField
        End Get
        Set
            Me.terminalGroupField = value
        End Set
    End Property
    
    Public Property VendorEmail() As String
        Get
            Return Me.vendorEmailField
        End Get
        Set
            Me.vendorEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VoucherName() As String
        Get
            Return Me.voucherNameField
        End Get
        Set
            Me.voucherNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Customer() As CU_User
        Get
            Return Me.customerField
        End Get
        Set
            Me.customerField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TicketFields() As CU_AdditionalFields
        Get
            Return Me.ticketFieldsField
        End Get
        Set
            Me.ticketFieldsField = value
        End Set
    End Property
End Class

''' <summary>
''' Request for redeeming a voucher amount. It carries the card, the terminal, the amount in
''' cents and the transaction details.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Consume_VoucherRequest
    Inherits CU_BaseRequest
    
    Private cardIDField As String
    
    Private terminalIDField As String
    
    Private terminalGroupField As String
    
    Private amountCentField As Integer
    
    Private valueTypeField As String
    
    Private useCaseField As UseCase
    
    Private encryptionStringField As String
    
    Private encryptedPinField As String
    
    Private transactionIDField As String
    
    Private transactionDateTimeField As Date
    
    Private isPartialApprovalField As Boolean
    
    Private cardTrackDataField As String
    
    Public Property CardID() As String
        Get
            Return Me.cardIDField
        End Get
        Set
            Me.cardIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TerminalID with a capital D. It is a different element from TerminalId in the
    ''' print-at-home requests, because element names are case-sensitive.
    ''' </summary>
    Public Property TerminalID() As String
        Get
            Return Me.terminalIDField
        End Get
        Set
            Me.terminalIDField = value
        End Set
    End Property
    
    Public Property TerminalGroup() As String
        Get
            Return Me.terminalGroupField
        End Get
        Set
            Me.terminalGroupField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Whole cents. For example, 25.00 is 2500. The Integer caps at 2,147,483,647 cents, which
    ''' is 21,474,836.47. This class accepts any value, negative ones included.
    ''' </summary>
    Public Property AmountCent() As Integer
        Get
            Return Me.amountCentField
        End Get
        Set
            Me.amountCentField = value
        End Set
    End Property
    
    Public Property ValueType() As String
        Get
            Return Me.valueTypeField
        End Get
        Set
            Me.valueTypeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Typed as UseCase. The dynamic print-at-home request carries UseCase as a String, so the
    ''' two cannot be assigned to each other without conversion.
    ''' </summary>
    Public Property UseCase() As UseCase
        Get
            Return Me.useCaseField
        End Get
        Set
            Me.useCaseField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Passed through exactly as set. Nothing in this class encrypts or checks the value.
    ''' </summary>
    Public Property EncryptionString() As String
        Get
            Return Me.encryptionStringField
        End Get
        Set
            Me.encryptionStringField = value
        End Set
    End Property
    
    Public Property EncryptedPin() As String
        Get
            ' Passed through as set. This class neither produces nor checks the encrypted
            ' value.
            Return Me.encryptedPinField
        End Get
        Set
            Me.encryptedPinField = value
        End Set
    End Property
    
    Public Property TransactionID() As String
        Get
            Return Me.transactionIDField
        End Get
        Set
            Me.transactionIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Always serialized, as 0001-01-01T00:00:00 if unset. The value's Kind decides the written
    ''' zone: Utc adds a trailing Z, Local adds the local offset, Unspecified writes no zone.
    ''' </summary>
    Public Property TransactionDateTime() As Date
        Get
            Return Me.transactionDateTimeField
        End Get
        Set
            Me.transactionDateTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Boolean has no unset state, so this always goes out, as false unless set.
    ''' </summary>
    Public Property IsPartialApproval() As Boolean
        Get
            Return Me.isPartialApprovalField
        End Get
        Set
            Me.isPartialApprovalField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The only nullable member of this request. It sends xsi:nil when Nothing, while the other
    ''' String members are simply left out.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CardTrackData() As String
        Get
            Return Me.cardTrackDataField
        End Get
        Set
            Me.cardTrackDataField = value
        End Set
    End Property
End Class

''' <summary>
''' The print-at-home request without ticket details. It has no TicketFields member.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_PrintAtHomeRequest
    Inherits CU_BaseRequest
    
    Private encryptionField As String
    
    Private firmaIdField As String
    
    Private couponIdField As String
    
    Private customerEmailField As String
    
    ''' <summary>
    ''' Always serialized, as 0 unless set.
    ''' </summary>
    Private couponAmountField As Integer
    
    Private couponAmountTextField As String
    
    Private barCodeTextField As String
    
    Private terminalIdField As String
    
    Private terminalGroupField As String
    
    Private vendorEmailField As String
    
    Private voucherNameField As String
    
    Private customerField As CU_User
    
    Public Property Encryption() As String
        Get
            Return Me.encryptionField
        End Get
        Set
            Me.encryptionField = value
        End Set
    End Property
    
    Public Property FirmaId() As String
        Get
            Return Me.firmaIdField
        End Get
        Set
            Me.firmaIdField = value
        End Set
    End Property
    
    Public Property CouponId() As String
        Get
            Return Me.couponIdField
        End Get
        Set
            Me.couponIdField = value
        End Set
    End Property
    
    Public Property CustomerEmail() As String
        Get
            Return Me.customerEmailField
        End Get
        Set
            Me.customerEmailField = value
        End Set
    End Property
    
    Public Property CouponAmount() As Integer
        Get
            Return Me.couponAmountField
        End Get
        Set
            Me.couponAmountField = value
        End Set
    End Property
    
    Public Property CouponAmountText() As String
        Get
            Return Me.couponAmountTextField
        End Get
        Set
            Me.couponAmountTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property BarCodeText() As String
        Get
            Return Me.barCodeTextField
        End Get
        Set
            Me.barCodeTextField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TerminalId() As String
        Get
            Return Me.terminalIdField
        End Get
        Set
            Me.terminalIdField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property TerminalGroup() As String
        Get
            Return Me.terminalGroupField
        End Get
        Set
            Me.terminalGroupField = value
        End Set
    End Property
    
    Public Property VendorEmail() As String
        Get
            Return Me.vendorEmailField
        End Get
        Set
            Me.vendorEmailField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property VoucherName() As String
        Get
            Return Me.voucherNameField
        End Get
        Set
            Me.voucherNameField = value
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property Customer() As CU_User
        Get
            Return Me.customerField
        End Get
        Set
            Me.customerField = value
        End Set
    End Property
End Class

''' <summary>
''' Event data for the completed asynchronous print-at-home call. Check Error and Cancelled
''' before reading Result, because Result rethrows the failure.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_WebShopPrintAtHome_CouponCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Untyped on purpose. Only the Result property below casts the first entry to the reply
    ''' type.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Friend, so only code in this assembly can build these arguments. Exception, cancelled
    ''' and userState go to the base class, and Result consults them before it touches results.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As CU_PrintAtHomeResponse
        Get
            ' Throws before any result is read. If the call failed it throws a
            ' TargetInvocationException that wraps Error. If the call was cancelled it throws
            ' an InvalidOperationException. Without this check, a failed call would show up as
            ' an index or cast error on results and hide the real cause.
            Me.RaiseExceptionIfNecessary
            ' results(0) holds the single return value of the web method. CType throws
            ' InvalidCastException if the stored object has another type. Nothing passes
            ' through unchanged, so callers must still check the reply for Nothing.
            Return CType(Me.results(0),CU_PrintAtHomeResponse)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Modify_BasketCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Typed as the base response. Any derived reply comes back through that type and needs a
    ''' cast to reach its own members.
    ''' </summary>
    Public ReadOnly Property Result() As CU_BaseResponse
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_BaseResponse)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_List_Lunch_MenuCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' An array result. CType leaves a missing result as Nothing rather than an empty array, so
    ''' check for Nothing before iterating.
    ''' </summary>
    Public ReadOnly Property Result() As CU_Partner_lunchmenu()
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Partner_lunchmenu())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_VoucherCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Completion data for the voucher add call. Result follows the same Error and Cancelled
    ''' rules as the other argument types here.
    ''' </summary>
    Public ReadOnly Property Result() As CU_Add_Amount
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Add_Amount)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_Voucher_PINCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Same result type as the non-PIN add call. Result rethrows the failure if Error is set.
    ''' </summary>
    Public ReadOnly Property Result() As CU_Add_Amount
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Add_Amount)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Consume_VoucherCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Completion data for the voucher consume call. Result rethrows Error, or throws if the
    ''' call was cancelled.
    ''' </summary>
    Public ReadOnly Property Result() As CU_Consume
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Consume)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Consume_Voucher_TerminalgroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Same result type as the plain consume call, with the same rethrow rules for Error and
    ''' Cancelled.
    ''' </summary>
    Public ReadOnly Property Result() As CU_Consume
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Consume)
        End Get
    End Property
End Class
