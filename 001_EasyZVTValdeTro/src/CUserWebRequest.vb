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
    
    ''' <summary>
    ''' Each field below backs the property with the same stem and starts as Nothing. XmlSerializer
    ''' builds a fresh instance for every reply and assigns through the properties, so a field stays
    ''' Nothing when its element was absent.
    ''' </summary>
    Private consumeVoucherPasswordModeField As String
    
    Private currencyCodeField As String
    
    Private encryptionLookupKeyField As String
    
    Private endOfDayModeField As String
    
    Private endOfDayPasswordChangeField As String
    
    Private endOfDayPasswordModeField As String
    
    ''' <summary>
    ''' Hostname, IP and Port are three independent strings. Nothing here joins them into an address
    ''' or checks that Hostname and IP agree, so whatever combination the reply sends is stored as
    ''' it is.
    ''' </summary>
    Private hostnameField As String
    
    Private ipField As String
    
    Private isContactLessEnabledField As String
    
    Private isSixEnabledField As String
    
    Private languageField As String
    
    ''' <summary>
    ''' The three password fields hold the reply's text as ordinary strings for as long as this
    ''' object lives. No member here masks, hashes or clears them.
    ''' </summary>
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
            ' Returns the stored reference as it is. No trimming or case change happens, so "
            ' true" with a leading space and "true" are different values to a caller that compares
            ' text.
            Return Me.activeField
        End Get
        Set
            ' A plain store with no side effects. Assigning Nothing makes XmlSerializer leave the
            ' Active element out of the output, because the property has no IsNullable flag.
            ' Assigning "" writes an empty element instead.
            Me.activeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Mode values such as this one, the end-of-day modes and the Zvt modes are Strings, not enums.
    ''' An unfamiliar value from the service therefore reads in without error, and it only matters
    ''' where a caller compares or parses it.
    ''' </summary>
    Public Property ConsumeVoucherPasswordMode() As String
        Get
            Return Me.consumeVoucherPasswordModeField
        End Get
        Set
            Me.consumeVoucherPasswordModeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Free text with no format check. Nothing here ties it to the cent amounts carried by the
    ''' voucher types, so pairing a currency with an amount is up to the code that uses both.
    ''' </summary>
    Public Property CurrencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored and passed on unchanged. This class does not interpret the key text or check its
    ''' length or characters.
    ''' </summary>
    Public Property EncryptionLookupKey() As String
        Get
            Return Me.encryptionLookupKeyField
        End Get
        Set
            Me.encryptionLookupKeyField = value
        End Set
    End Property
    
    ''' <summary>
    ''' EndOfDayMode, EndOfDayPasswordChange and EndOfDayPasswordMode are independent strings. The
    ''' class enforces no relation between them, so a password mode can be set, for example, while
    ''' the change setting is empty.
    ''' </summary>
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
    
    ''' <summary>
    ''' Host name syntax is not validated. An empty element arrives as "", and a caller must tell
    ''' that apart from Nothing when deciding whether a host was configured at all.
    ''' </summary>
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
    
    ''' <summary>
    ''' Named like a flag but typed String, so XmlSerializer does not require boolean text. Whatever
    ''' the element holds, for example "true", "1" or "yes", arrives unchanged, and the caller
    ''' decides what counts as enabled.
    ''' </summary>
    Public Property IsContactLessEnabled() As String
        Get
            Return Me.isContactLessEnabledField
        End Get
        Set
            Me.isContactLessEnabledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Uses the same String-typed flag pattern as IsContactLessEnabled. An absent element gives
    ''' Nothing, so any code that parses this value has to decide what Nothing means before
    ''' converting it.
    ''' </summary>
    Public Property IsSixEnabled() As String
        Get
            Return Me.isSixEnabledField
        End Get
        Set
            Me.isSixEnabledField = value
        End Set
    End Property
    
    ''' <summary>
    ''' CU_User also has a Language element. The two belong to unrelated types, so moving a value
    ''' from a terminal configuration to a user object takes an explicit assignment.
    ''' </summary>
    Public Property Language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' PasswordMerchant, PasswordCashier and PasswordTechnician are written in that order, after
    ''' Language and before Port, because XmlSerializer follows declaration order.
    ''' </summary>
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
            ' For example, "20007" converts to 20007 when assigned to an Integer variable, while
            ' "" fails the same conversion. Testing with Integer.TryParse first avoids the
            ' exception.
            Return Me.portField
        End Get
        Set
            Me.portField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Stored as it is. No member of this class combines the prefix with any other value.
    ''' </summary>
    Public Property Prefix() As String
        Get
            Return Me.prefixField
        End Get
        Set
            Me.prefixField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Protocol text is not limited to a list of names. A value the caller does not recognise is
    ''' kept, not rejected, when the reply is read.
    ''' </summary>
    Public Property Protocol() As String
        Get
            Return Me.protocolField
        End Get
        Set
            Me.protocolField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Delivered as a String like every other member. XmlSerializer does not treat it as binary
    ''' data, so any encoding inside the text is left for the caller to undo.
    ''' </summary>
    Public Property Picture() As String
        Get
            Return Me.pictureField
        End Get
        Set
            Me.pictureField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Plain text. This class sets no length limit and does no check.
    ''' </summary>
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
    
    ''' <summary>
    ''' Named TerminalGroupId here but TerminalGroup in the request types. The element names differ,
    ''' so a value read here reaches a request only when code assigns it across.
    ''' </summary>
    Public Property TerminalGroupId() As String
        Get
            Return Me.terminalGroupIdField
        End Get
        Set
            Me.terminalGroupIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name TerminalId matches the one in the print-at-home requests, while
    ''' CU_Consume_VoucherRequest uses TerminalID. Case decides the element, so the consume request
    ''' needs an explicit copy.
    ''' </summary>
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
    
    ''' <summary>
    ''' The three Zvt settings are the last elements of this type. Inserting a new property among
    ''' them shifts their positions in the XML and changes the sequence the service receives.
    ''' </summary>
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

''' <summary>
''' One product entry. The product codes completion event delivers these in an array. Members
''' inherited from CU_BaseResponse are written before SystemId, Code1 and Code2, because
''' XmlSerializer serializes inherited members first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Product
    Inherits CU_BaseResponse
    
    ''' <summary>
    ''' An Integer, so the XML text must be a whole number within Integer range. Text such as "12a"
    ''' or "3000000000" makes the whole reply fail to deserialize with InvalidOperationException,
    ''' not just this member.
    ''' </summary>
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
            ' The setter accepts any Integer, including 0 and negative values. Because an absent
            ' element also reads as 0, a caller cannot use 0 as a marker for "not set".
            Me.systemIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Code1 and Code2 are independent strings. Nothing here ranks them or requires either one, so
    ''' a product can carry one code, both or neither.
    ''' </summary>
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
    
    ''' <summary>
    ''' Receipt and Message are separate texts. Neither is derived from the other, so each one can
    ''' be filled, empty or Nothing on its own.
    ''' </summary>
    Private receiptField As String
    
    Private messageField As String
    
    Private requestIDField As String
    
    Private transactionIdField As String
    
    ''' <summary>
    ''' Inside this class a bare DateTime names this property, not the System.DateTime structure.
    ''' Code added here has to write Date or System.DateTime to reach the type.
    ''' </summary>
    Public Property DateTime() As Date
        Get
            Return Me.dateTimeField
        End Get
        Set
            Me.dateTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Line breaks inside the receipt text come back as single line feeds, because the XML parser
    ''' normalizes carriage-return line-feed pairs when it reads the element text.
    ''' </summary>
    Public Property Receipt() As String
        Get
            Return Me.receiptField
        End Get
        Set
            Me.receiptField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A String that is not nullable. Nothing leaves the element out when a receipt is serialized,
    ''' and an absent element reads back as Nothing.
    ''' </summary>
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
            ' Returns whatever the reply carried. This class does not compare it with the
            ' TransactionID of the request that led to this receipt.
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
    
    ''' <summary>
    ''' To display the amount, divide by 100 as a Decimal, so 1250 gives 12.50. Integer division
    ''' with the \ operator would give 12 and drop the cents.
    ''' </summary>
    Public Property ConsumedAmountCent() As Integer
        Get
            Return Me.consumedAmountCentField
        End Get
        Set
            ' Stores any Integer, negative values included. This setter does no range or sign
            ' check.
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

''' <summary>
''' Reply type for the print-at-home calls. Four completion event types, for the coupon, plain,
''' ticket and dynamic variants, cast their result to it. All three of its own members use
''' IsNullable, so a reply can carry them as xsi:nil elements.
''' </summary>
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
    
    ''' <summary>
    ''' Spelled CardId with a lower-case d here. CU_User and the consume request use CardID, so each
    ''' of these is a separate element name and values are not shared between them.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(IsNullable:=true)>  _
    Public Property CardId() As String
        Get
            Return Me.cardIdField
        End Get
        Set
            Me.cardIdField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The link arrives as text. Nothing here checks that it is well formed, and nothing fetches
    ''' it.
    ''' </summary>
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
    
    ''' <summary>
    ''' Nested as TicketFields on the dynamic and ticket print-at-home requests. It declares no base
    ''' class, so it carries no request or response members of its own.
    ''' </summary>
    Private kartenIDField As String
    
    ''' <summary>
    ''' Kept as a String, not a number, so its text is sent exactly as the caller formats it.
    ''' </summary>
    Private mSTSatzField As String
    
    ''' <summary>
    ''' All three Date members of this type have no Nothing state. When unset they serialize as
    ''' 0001-01-01T00:00:00, so an attached instance always sends all three dates.
    ''' </summary>
    Private gueltigAbField As Date
    
    ''' <summary>
    ''' Nothing here compares GueltigAb with GueltigBis. A pair whose end comes before its start is
    ''' stored and sent as given.
    ''' </summary>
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
    
    ''' <summary>
    ''' Written as xs:dateTime text. The Kind of the Date decides whether a zone marker follows the
    ''' time, so the same local clock time can be sent with or without an offset.
    ''' </summary>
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
    
    ''' <summary>
    ''' TransaktionsID is its own element name, separate from TransactionID in the consume request
    ''' and TransactionId in receipts. No value flows between these automatically.
    ''' </summary>
    Public Property TransaktionsID() As String
        Get
            Return Me.transaktionsIDField
        End Get
        Set
            Me.transaktionsIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' TicketID and TicketName are independent. The class does not check that a name belongs to an
    ''' id.
    ''' </summary>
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
    
    ''' <summary>
    ''' FreiText1 to FreiText3 are written in numeric order. Each one is left out on its own when
    ''' Nothing, so the service may receive any subset of the three.
    ''' </summary>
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
    
    ''' <summary>
    ''' Field order fixes the order of the user's elements, Sex first and error last. A field
    ''' inserted in the middle moves every element that follows it.
    ''' </summary>
    Private sexField As String
    
    Private preNameField As String
    
    Private nameField As String
    
    Private cardIDField As String
    
    ''' <summary>
    ''' Spelled SystemID with a capital D here, while CU_BaseRequest uses SystemId and CU_Product
    ''' has an Integer SystemId. These are three different element names or types.
    ''' </summary>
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
    
    ''' <summary>
    ''' Separate from CustomerEmail on the print-at-home requests. Filling one does not fill the
    ''' other.
    ''' </summary>
    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text, not a number. A role value is passed through with no lookup or range check.
    ''' </summary>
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
    
    ''' <summary>
    ''' Kept as text, so leading zeros, as in "01234", survive the round trip. An Integer would drop
    ''' them.
    ''' </summary>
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
    
    ''' <summary>
    ''' Abo and Interesse are free text. No member here limits them to a set of values.
    ''' </summary>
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
            ' When a reply is read, this is filled only from a lower-case error element. An Error
            ' element with a capital E does not match, and XmlSerializer skips it without raising
            ' an exception.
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
    
    ''' <summary>
    ''' Holds the request identifier for every subtype. Subtypes inherit it, so it is written before
    ''' their own members.
    ''' </summary>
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
    
    ''' <summary>
    ''' SystemId is text here, so a numeric id has to be converted to a String by the caller before
    ''' sending.
    ''' </summary>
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
    
    ''' <summary>
    ''' UseCase as free text. Any string is sent, and Nothing leaves the element out because this
    ''' member has no IsNullable.
    ''' </summary>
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
    
    ''' <summary>
    ''' Holds a reference to the caller's CU_User. The request keeps that same object, so any
    ''' changes made to the user before serialization are what gets sent.
    ''' </summary>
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
    
    ''' <summary>
    ''' XmlSerializer writes these Booleans as the text true or false. A reply or log that shows 1
    ''' or 0 did not come from this writer.
    ''' </summary>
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
    
    ''' <summary>
    ''' Encryption comes first among the members that the three print-at-home requests share. In
    ''' this type it follows the two Boolean flags.
    ''' </summary>
    Public Property Encryption() As String
        Get
            Return Me.encryptionField
        End Get
        Set
            Me.encryptionField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Text identifier with no format check. An empty string is written as an empty element, not
    ''' left out.
    ''' </summary>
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
    
    ''' <summary>
    ''' Not nullable, so Nothing leaves it out. The nested Customer has its own Email element, and
    ''' nothing here keeps the two equal.
    ''' </summary>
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
    
    ''' <summary>
    ''' BarCodeText, TerminalId, TerminalGroup and VoucherName are nullable. Nothing goes out as an
    ''' xsi:nil element, so the service still sees each element name.
    ''' </summary>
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
    
    ''' <summary>
    ''' Declares the shared print-at-home members in the same order as CU_PrintAtHomeDynamicRequest.
    ''' Their elements therefore appear in the same sequence under either type.
    ''' </summary>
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
    
    ''' <summary>
    ''' Holds any Integer. No rule here links it to CouponAmountText.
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
    ''' Nullable. Nothing is sent as xsi:nil. A set user is written with each of its String members
    ''' that is not Nothing.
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
    ''' Nullable nested ticket details. When set, its three Date members are always written, even if
    ''' they were never assigned.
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
    
    ''' <summary>
    ''' CardID and TerminalID both use a capital D. The setters store the text as given, so trimming
    ''' or reformatting a card number is left to the caller.
    ''' </summary>
    Private cardIDField As String
    
    Private terminalIDField As String
    
    Private terminalGroupField As String
    
    ''' <summary>
    ''' Backs AmountCent. It starts at 0, so a request whose amount is never set asks for zero
    ''' cents.
    ''' </summary>
    Private amountCentField As Integer
    
    Private valueTypeField As String
    
    ''' <summary>
    ''' Starts at UseCase.Consume, the enum's only member and its zero value. A new request
    ''' therefore sends Consume even if UseCase is never assigned.
    ''' </summary>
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
    
    ''' <summary>
    ''' Not nullable here, unlike TerminalGroup in the print-at-home requests. Nothing leaves the
    ''' element out instead of sending xsi:nil.
    ''' </summary>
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
    
    ''' <summary>
    ''' Free text. Unlike UseCase it is not bound to an enum, so any value is sent, including one
    ''' the service may refuse.
    ''' </summary>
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
            ' A number outside the enum, for example CType(5, UseCase), compiles and is stored.
            ' XmlSerializer then throws InvalidOperationException while writing the request,
            ' because 5 has no enum name.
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
            ' Stores the caller's string reference unchanged.
            Me.encryptedPinField = value
        End Set
    End Property
    
    Public Property TransactionID() As String
        Get
            ' TransactionID with a capital D. A receipt's TransactionId is a different element, so
            ' matching a reply to this request means comparing the two values in code.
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
    
    ''' <summary>
    ''' Carries the same shared members in the same order as the ticket request, ending at Customer.
    ''' No TicketFields element is written for this type.
    ''' </summary>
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
    
    ''' <summary>
    ''' Always written, as 0 when unset. A caller cannot signal "no amount" through this member.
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_WebShopPrintAtHome_CouponCompletedEventHandler(ByVal sender As Object, ByVal e As CU_WebShopPrintAtHome_CouponCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class BaseEntity
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Add_Cards
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Add_Modify_Partner_Result
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Add_Modify_Partner_User
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Add_Modify_Payment_Method
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_AdditionalData
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Authorize_Voucher
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Authorize_Voucher_Products
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_Bot_PizzaType
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_Bot_Transaction
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_CampaignList
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_ChallengeList
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Change_Merchant_Limit
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_checauthentCustomer
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_checkCustomerExists
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_checkPANisAllowed
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_CheckServerTime
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_CustomerCluster
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Do_Redeem_Coupon
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_EndOfDay
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_EndOfDayPrograms
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_GelAllCardCoins
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_List_Payment_Method
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_ListAutoUpdate
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_Partner
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Partner_Extended
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Partner_Inactive
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Partner_Tags
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Pay_Authorize_Voucher
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Redeem_Coupon
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_RedeemCampaign
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_RedeemTransactionList
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_System_Sector
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Terminal
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Terminal_List
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_TerminalGroup
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_Transactions
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_TransactionsValueMaster
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_User_Coupon_List
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Class CU_User_List
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class CU_User_Modify
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Class CU_User_SSO
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Class PagedResultOfTransactions
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.service.example")>  _
Public Enum ActionCase
    
    '''<remarks/>
    Add
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Enum CU_Encoding
    
    '''<remarks/>
    UTF8
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Enum CU_EndOfDay_Range
    
    '''<remarks/>
    Day
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Enum CU_Password_Type
    
    '''<remarks/>
    Digits
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Enum CU_Payment_Type
    
    '''<remarks/>
    Card
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Enum DataTarget
    
    '''<remarks/>
    User
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Enum PaymentType
    
    '''<remarks/>
    Invoice
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.brain-behind.com")>  _
Public Enum TerminalGroupUsage
    
    '''<remarks/>
    Voucher
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://loyalty.example")>  _
Public Enum UseCase
    
    '''<remarks/>
    Consume
End Enum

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
        ' Passes exception, cancelled and userState up first, so Error, Cancelled and UserState
        ' are in place before results is stored. Visual Basic also requires the base constructor
        ' call to be the first statement.
        MyBase.New(exception, cancelled, userState)
        ' Stores the caller's array reference without copying it, so later changes to that array
        ' show through Result.
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Each read repeats the check and the cast. A handler that uses the reply several times can
    ''' keep it in a local variable.
    ''' </summary>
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Modify_BasketCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Modify_BasketCompletedEventArgs)

''' <summary>
''' Has the same shape as the other completion argument types. The Friend constructor stores the raw
''' results, and Result checks for failure before it casts the first entry.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Modify_BasketCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the web method's return values as Objects. Only index 0 is read.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' Exactly one instance is built per completed call, and no member changes its state
    ''' afterwards.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' When exception is set, Result throws before reading results, so the results array may be
        ' Nothing in that case without causing a NullReferenceException.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Typed as the base response. Any derived reply comes back through that type and needs a
    ''' cast to reach its own members.
    ''' </summary>
    Public ReadOnly Property Result() As CU_BaseResponse
        Get
            ' When both Error and Cancelled are set, the error wins. RaiseExceptionIfNecessary
            ' checks Error first and throws a TargetInvocationException that wraps it.
            Me.RaiseExceptionIfNecessary
            ' A reply of any type derived from CU_BaseResponse passes this cast. For example, a
            ' CU_Terminal_Configuration would come back typed as the base and need TryCast before
            ' Port can be read.
            Return CType(Me.results(0),CU_BaseResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_List_Lunch_MenuCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_List_Lunch_MenuCompletedEventArgs)

''' <summary>
''' Completion data for the lunch menu call. Its result is an array, not a single reply object.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_List_Lunch_MenuCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' Stores the array reference. The menu array inside it is not copied either.
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' An array result. CType leaves a missing result as Nothing rather than an empty array, so
    ''' check for Nothing before iterating.
    ''' </summary>
    Public ReadOnly Property Result() As CU_Partner_lunchmenu()
        Get
            ' A cancelled call throws InvalidOperationException here, so a handler should test
            ' Cancelled before it touches Result.
            Me.RaiseExceptionIfNecessary
            ' An empty array from the service stays an empty array, which is different from
            ' Nothing. Both cases need handling before code indexes element 0.
            Return CType(Me.results(0),CU_Partner_lunchmenu())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_VoucherCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_VoucherCompletedEventArgs)

''' <summary>
''' Completion arguments for the voucher add call. The PIN variant below shares the CU_Add_Amount
''' result type.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_VoucherCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 of this array is the only slot Result reads. Any further entries are never used.
    ''' </summary>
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
            ' With no error and no cancellation, execution falls through to the cast. An empty
            ' results array would then fail with IndexOutOfRangeException, not with a service
            ' error.
            Me.RaiseExceptionIfNecessary
            ' CType succeeds for a CU_Add_Amount or Nothing and throws InvalidCastException for
            ' anything else.
            Return CType(Me.results(0),CU_Add_Amount)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_Voucher_PINCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_Voucher_PINCompletedEventArgs)

''' <summary>
''' PIN variant of the add call. Its event and handler types are separate from those of the plain
''' add call, even though the reply type is the same.
''' </summary>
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
            ' On a failed call, reading Result throws TargetInvocationException. The service error
            ' is its InnerException, the same object that Error returns.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Add_Amount)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Consume_VoucherCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Consume_VoucherCompletedEventArgs)

''' <summary>
''' Completion arguments for the plain consume call.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Consume_VoucherCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor runs first, so Cancelled is already true when a cancelled call's
        ' arguments reach a handler.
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
            ' CU_Consume is shared by the plain, terminal-group and PIN consume completions. The
            ' extended terminal-group call returns CU_Consume_Voucher_Response instead.
            Return CType(Me.results(0),CU_Consume)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Consume_Voucher_TerminalgroupCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Consume_Voucher_TerminalgroupCompletedEventArgs)

''' <summary>
''' Terminal-group consume completion. Its structure is identical to the plain consume arguments,
''' and only the class tells the two events apart.
''' </summary>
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
            ' A handler that reads Result inside a Try block sees a failure as
            ' TargetInvocationException, not as the original exception type, so it must look at
            ' InnerException or Error.
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),CU_Consume)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Consume_Voucher_TerminalGroup_ExtendedCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Consume_Voucher_TerminalGroup_ExtendedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Consume_Voucher_TerminalGroup_ExtendedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Index 0 holds the extended consume reply.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Consume_Voucher_Response
        Get
            Me.RaiseExceptionIfNecessary
            ' The reply type derives from CU_Consume_Voucher_Internal and CU_BaseReceipt. The
            ' handler can read ConsumedAmountCent, DateTime, Receipt, Message, RequestID and
            ' TransactionId straight from Result without a further cast.
            Return CType(Me.results(0),CU_Consume_Voucher_Response)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_AddPartnerRatingCompletedEventHandler(ByVal sender As Object, ByVal e As CU_AddPartnerRatingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_AddPartnerRatingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    ''' <summary>
    ''' Stores the constructor's arguments and nothing else. Rating data is not inspected until
    ''' Result is read.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Add_Partner_Rating
        Get
            ' UserState, passed into this constructor, can still be read when Result throws, so it
            ' can identify which rating request failed.
            Me.RaiseExceptionIfNecessary
            ' A single rating reply, not an array. The getPartnerRating completion returns a
            ' different type, CU_Partner_Rating.
            Return CType(Me.results(0),CU_Add_Partner_Rating)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_getPartnerRatingCompletedEventHandler(ByVal sender As Object, ByVal e As CU_getPartnerRatingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_getPartnerRatingCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner_Rating
        Get
            ' Error is checked before Cancelled, so a call that both failed and was cancelled
            ' reports its failure.
            Me.RaiseExceptionIfNecessary
            ' Returns one CU_Partner_Rating. Any other object type at index 0 causes
            ' InvalidCastException.
            Return CType(Me.results(0),CU_Partner_Rating)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_AdditionalParamsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_AdditionalParamsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_AdditionalParamsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User_Params
        Get
            ' Partner and user additional params completions both produce CU_User_Params. Only
            ' their argument classes tell them apart.
            Me.RaiseExceptionIfNecessary
            ' Nothing at index 0 comes back as Nothing, so the handler must test it before reading
            ' any parameter.
            Return CType(Me.results(0),CU_User_Params)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_User_AdditionalParamsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_User_AdditionalParamsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_User_AdditionalParamsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User_Params
        Get
            ' Same check as every Result here: no reply is returned for a failed or cancelled
            ' call.
            Me.RaiseExceptionIfNecessary
            ' Returns CU_User_Params, the same type as the partner variant above.
            Return CType(Me.results(0),CU_User_Params)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Consume_Voucher_PINCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Consume_Voucher_PINCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Consume_Voucher_PINCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Consume
        Get
            ' The PIN consume call follows the same failure rules. A wrong PIN that the service
            ' reports as a fault arrives as Error, not as a reply.
            Me.RaiseExceptionIfNecessary
            ' Same CU_Consume type as the plain and terminal-group consume completions, so shared
            ' handling code can accept all three.
            Return CType(Me.results(0),CU_Consume)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Project_Configuration_ApiCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Project_Configuration_ApiCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Project_Configuration_ApiCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Project_Configuration()
        Get
            ' Raises before the array is touched, so a failed configuration call never yields a
            ' partial array.
            Me.RaiseExceptionIfNecessary
            ' Array of project configurations. Its length is whatever the service returned, zero
            ' included.
            Return CType(Me.results(0),CU_Project_Configuration())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Get_Product_CodesCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Get_Product_CodesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Get_Product_CodesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Product()
        Get
            ' Same ordering as everywhere else: the check first, then index 0.
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Product. Each element's SystemId is an Integer, so an element whose
            ' SystemId was absent reads as 0.
            Return CType(Me.results(0),CU_Product())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Get_Terminal_ConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Get_Terminal_ConfigurationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Get_Terminal_ConfigurationCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Terminal_Configuration()
        Get
            ' A failed configuration call throws here rather than returning an array of empty
            ' settings.
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Terminal_Configuration. Each element carries its own TerminalId, Port
            ' and other settings as strings, so any parsing happens per element.
            Return CType(Me.results(0),CU_Terminal_Configuration())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_HeartbeatCompletedEventHandler(ByVal sender As Object, ByVal e As CU_HeartbeatCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_HeartbeatCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Nodes()
        Get
            ' A failed heartbeat surfaces as the exception thrown here, not as an empty array.
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Nodes. The cast does not check how many elements it holds.
            Return CType(Me.results(0),CU_Nodes())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Company_Name_TIDCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Company_Name_TIDCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Company_Name_TIDCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Company_Name
        Get
            ' Checked before the cast, like every other Result here.
            Me.RaiseExceptionIfNecessary
            ' A single CU_Company_Name reply, not an array.
            Return CType(Me.results(0),CU_Company_Name)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Project_LogoCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Project_LogoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Project_LogoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Logo()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Logo. An array typed with a derived element type would also pass this
            ' cast, because reference-type arrays are covariant.
            Return CType(Me.results(0),CU_Logo())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Check_Balance_VirtualCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Check_Balance_VirtualCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Check_Balance_VirtualCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Kontostand
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Kontostand object. The virtual balance call returns no array.
            Return CType(Me.results(0),CU_Kontostand)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_CampaignDetailCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_CampaignDetailCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_CampaignDetailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_CampaignDetail
        Get
            Me.RaiseExceptionIfNecessary
            ' One CU_CampaignDetail. The campaign list call returns CU_CampaignList() instead.
            Return CType(Me.results(0),CU_CampaignDetail)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_RedemptionCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_RedemptionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_RedemptionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_RedeemTransactionList()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_RedeemTransactionList. Each element is one entry, even though the type
            ' name says list.
            Return CType(Me.results(0),CU_RedeemTransactionList())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Additional_DataCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Additional_DataCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Additional_DataCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_AdditionalData()
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_AdditionalData, not CU_AdditionalFields. The two names differ by one word and are
            ' distinct XML types.
            Return CType(Me.results(0),CU_AdditionalData())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub VM_Redeem_CampaignItemCompletedEventHandler(ByVal sender As Object, ByVal e As VM_Redeem_CampaignItemCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VM_Redeem_CampaignItemCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_RedeemCampaign
        Get
            ' Failure check first. The redeem request's outcome is known only after it passes.
            Me.RaiseExceptionIfNecessary
            ' A single CU_RedeemCampaign reply.
            Return CType(Me.results(0),CU_RedeemCampaign)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_ChallengeStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_ChallengeStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_ChallengeStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_ChallengeList()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_ChallengeList.
            Return CType(Me.results(0),CU_ChallengeList())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_User_CouponCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_User_CouponCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_User_CouponCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User_Coupon_List()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_User_Coupon_List.
            Return CType(Me.results(0),CU_User_Coupon_List())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_CampaignListCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_CampaignListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_CampaignListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_CampaignList()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_CampaignList, while the detail call above returns a single
            ' CU_CampaignDetail.
            Return CType(Me.results(0),CU_CampaignList())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_TransactionsPageCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_TransactionsPageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_TransactionsPageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As PagedResultOfTransactions
        Get
            ' Paging information, if any, lives in the reply object. A failed call yields no page
            ' at all.
            Me.RaiseExceptionIfNecessary
            ' A single PagedResultOfTransactions, not an array, while the card transactions call
            ' returns CU_Transactions().
            Return CType(Me.results(0),PagedResultOfTransactions)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_TransactionsCardCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_TransactionsCardCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_TransactionsCardCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Transactions()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Transactions.
            Return CType(Me.results(0),CU_Transactions())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PayAuthorizedVoucherCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PayAuthorizedVoucherCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PayAuthorizedVoucherCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Pay_Authorize_Voucher
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Pay_Authorize_Voucher is shared with the Dt variant below, so a single handler
            ' body can serve both events.
            Return CType(Me.results(0),CU_Pay_Authorize_Voucher)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PayAuthorizedVoucherDtCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PayAuthorizedVoucherDtCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PayAuthorizedVoucherDtCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Pay_Authorize_Voucher
        Get
            Me.RaiseExceptionIfNecessary
            ' Same result type as PayAuthorizedVoucher. Only the argument class shows which call
            ' completed.
            Return CType(Me.results(0),CU_Pay_Authorize_Voucher)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PayVoucherDtCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PayVoucherDtCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PayVoucherDtCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Pay_Voucher
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Pay_Voucher, shared with the offline pay completion below.
            Return CType(Me.results(0),CU_Pay_Voucher)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PayVoucher_OfflineCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PayVoucher_OfflineCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PayVoucher_OfflineCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Pay_Voucher
        Get
            Me.RaiseExceptionIfNecessary
            ' Same CU_Pay_Voucher type as PayVoucherDt.
            Return CType(Me.results(0),CU_Pay_Voucher)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PayAuthorizedVoucherReversalCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PayAuthorizedVoucherReversalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PayAuthorizedVoucherReversalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Pay_Authorized_Voucher_Reversal
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Pay_Authorized_Voucher_Reversal, shared by the full and partial reversal
            ' completions.
            Return CType(Me.results(0),CU_Pay_Authorized_Voucher_Reversal)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PayAuthorizedVoucherReversalPartialCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PayAuthorizedVoucherReversalPartialCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PayAuthorizedVoucherReversalPartialCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Pay_Authorized_Voucher_Reversal
        Get
            Me.RaiseExceptionIfNecessary
            ' Partial reversal returns the same type as the full reversal above.
            Return CType(Me.results(0),CU_Pay_Authorized_Voucher_Reversal)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_AuthorizeVoucherCompletedEventHandler(ByVal sender As Object, ByVal e As CU_AuthorizeVoucherCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_AuthorizeVoucherCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Authorize_Voucher
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Authorize_Voucher. The Products and Refactored authorize calls each return their
            ' own type.
            Return CType(Me.results(0),CU_Authorize_Voucher)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_AuthorizeVoucher_ProductsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_AuthorizeVoucher_ProductsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_AuthorizeVoucher_ProductsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Authorize_Voucher_Products
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Authorize_Voucher_Products, a type of its own, separate from
            ' CU_Authorize_Voucher.
            Return CType(Me.results(0),CU_Authorize_Voucher_Products)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_AuthorizeVoucher_RefactoredCompletedEventHandler(ByVal sender As Object, ByVal e As CU_AuthorizeVoucher_RefactoredCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_AuthorizeVoucher_RefactoredCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Authorize_Voucher_Refactored
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Authorize_Voucher_Refactored, again distinct from the other two authorize result
            ' types.
            Return CType(Me.results(0),CU_Authorize_Voucher_Refactored)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_TransactionsValueMasterCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_TransactionsValueMasterCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_TransactionsValueMasterCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_TransactionsValueMaster()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_TransactionsValueMaster, the same element type that the Show_Transaction
            ' completion returns.
            Return CType(Me.results(0),CU_TransactionsValueMaster())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Show_TransactionCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Show_TransactionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Show_TransactionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_TransactionsValueMaster()
        Get
            Me.RaiseExceptionIfNecessary
            ' Same array type as Show_TransactionsValueMaster.
            Return CType(Me.results(0),CU_TransactionsValueMaster())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Login_UserCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Login_UserCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Login_UserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User
        Get
            ' A reply that fills the user's error element still arrives as a normal result.
            ' RaiseExceptionIfNecessary reacts only to Error and Cancelled, never to the content
            ' of the reply.
            Me.RaiseExceptionIfNecessary
            ' Returns CU_User with its String members as read, each one Nothing where the element
            ' was absent.
            Return CType(Me.results(0),CU_User)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Modify_UserCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Modify_UserCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Modify_UserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User_Modify
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_User_Modify, not the CU_User that the login call returns.
            Return CType(Me.results(0),CU_User_Modify)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub VM_Do_Redeem_CouponCompletedEventHandler(ByVal sender As Object, ByVal e As VM_Do_Redeem_CouponCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VM_Do_Redeem_CouponCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Do_Redeem_Coupon
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Do_Redeem_Coupon. The VM_Redeem_Coupon completion returns the different type
            ' CU_Redeem_Coupon.
            Return CType(Me.results(0),CU_Do_Redeem_Coupon)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub VM_Change_Merchant_LimitCompletedEventHandler(ByVal sender As Object, ByVal e As VM_Change_Merchant_LimitCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VM_Change_Merchant_LimitCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Change_Merchant_Limit
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Change_Merchant_Limit reply.
            Return CType(Me.results(0),CU_Change_Merchant_Limit)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub VM_Redeem_CouponCompletedEventHandler(ByVal sender As Object, ByVal e As VM_Redeem_CouponCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class VM_Redeem_CouponCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Redeem_Coupon
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Redeem_Coupon, distinct from CU_Do_Redeem_Coupon above.
            Return CType(Me.results(0),CU_Redeem_Coupon)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Check_Customer_InClusterCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Check_Customer_InClusterCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Check_Customer_InClusterCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_CustomerCluster
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_CustomerCluster. Adding a customer to a cluster returns only CU_BaseResponse.
            Return CType(Me.results(0),CU_CustomerCluster)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_Customer_ToClusterCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_Customer_ToClusterCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_Customer_ToClusterCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_BaseResponse
        Get
            Me.RaiseExceptionIfNecessary
            ' Typed as the base response, so a derived reply needs a cast to reach its own
            ' members.
            Return CType(Me.results(0),CU_BaseResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_getCoinsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_getCoinsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_getCoinsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_GelAllCardCoins
        Get
            Me.RaiseExceptionIfNecessary
            ' The coins call returns the type named CU_GelAllCardCoins. The names do not match,
            ' but the cast uses the type as declared.
            Return CType(Me.results(0),CU_GelAllCardCoins)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_checkIfCustomerExistsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_checkIfCustomerExistsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_checkIfCustomerExistsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_checkCustomerExists
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_checkCustomerExists, a single object.
            Return CType(Me.results(0),CU_checkCustomerExists)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_checkIfPANisAllowedCompletedEventHandler(ByVal sender As Object, ByVal e As CU_checkIfPANisAllowedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_checkIfPANisAllowedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_checkPANisAllowed
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_checkPANisAllowed, a single object.
            Return CType(Me.results(0),CU_checkPANisAllowed)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_authenticateCustomerCompletedEventHandler(ByVal sender As Object, ByVal e As CU_authenticateCustomerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_authenticateCustomerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_checauthentCustomer
        Get
            Me.RaiseExceptionIfNecessary
            ' The authenticate call returns the type spelled CU_checauthentCustomer.
            Return CType(Me.results(0),CU_checauthentCustomer)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_WebShopPrintAtHomeCompletedEventHandler(ByVal sender As Object, ByVal e As CU_WebShopPrintAtHomeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_WebShopPrintAtHomeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_PrintAtHomeResponse
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_PrintAtHomeResponse, shared by the coupon, plain, ticket and dynamic
            ' print-at-home completions.
            Return CType(Me.results(0),CU_PrintAtHomeResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_WebShopPrintAtHomeTicketsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_WebShopPrintAtHomeTicketsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_WebShopPrintAtHomeTicketsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_PrintAtHomeResponse
        Get
            Me.RaiseExceptionIfNecessary
            ' Ticket variant. Same reply type, so its Email, CardId and PrintAtHomeDownloadLink
            ' may each be Nothing after an xsi:nil.
            Return CType(Me.results(0),CU_PrintAtHomeResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_WebShopPrintAtHomeDynamicCompletedEventHandler(ByVal sender As Object, ByVal e As CU_WebShopPrintAtHomeDynamicCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_WebShopPrintAtHomeDynamicCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_PrintAtHomeResponse
        Get
            Me.RaiseExceptionIfNecessary
            ' Dynamic variant. Same reply type as the other print-at-home completions.
            Return CType(Me.results(0),CU_PrintAtHomeResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_User_SSO_LoginCompletedEventHandler(ByVal sender As Object, ByVal e As CU_User_SSO_LoginCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_User_SSO_LoginCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User_SSO
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_User_SSO reply.
            Return CType(Me.results(0),CU_User_SSO)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_GetTransactionStatusCompletedEventHandler(ByVal sender As Object, ByVal e As CU_GetTransactionStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_GetTransactionStatusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Bot_Transaction
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Bot_Transaction.
            Return CType(Me.results(0),CU_Bot_Transaction)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_GetPizzatypeCompletedEventHandler(ByVal sender As Object, ByVal e As CU_GetPizzatypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_GetPizzatypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Bot_PizzaType()
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Bot_PizzaType() is shared by the pizza, salad, dessert and drink completions. The
            ' argument class, not the element type, tells the four menus apart.
            Return CType(Me.results(0),CU_Bot_PizzaType())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_GetSaladTypeCompletedEventHandler(ByVal sender As Object, ByVal e As CU_GetSaladTypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_GetSaladTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Bot_PizzaType()
        Get
            Me.RaiseExceptionIfNecessary
            ' The salad call reuses the CU_Bot_PizzaType array type.
            Return CType(Me.results(0),CU_Bot_PizzaType())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_GetDessertTypeCompletedEventHandler(ByVal sender As Object, ByVal e As CU_GetDessertTypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_GetDessertTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Bot_PizzaType()
        Get
            Me.RaiseExceptionIfNecessary
            ' The dessert call reuses the CU_Bot_PizzaType array type.
            Return CType(Me.results(0),CU_Bot_PizzaType())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_GetDrinkTypeCompletedEventHandler(ByVal sender As Object, ByVal e As CU_GetDrinkTypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_GetDrinkTypeCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Bot_PizzaType()
        Get
            Me.RaiseExceptionIfNecessary
            ' The drink call reuses the CU_Bot_PizzaType array type.
            Return CType(Me.results(0),CU_Bot_PizzaType())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_ListOf_Payment_MethodCompletedEventHandler(ByVal sender As Object, ByVal e As CU_ListOf_Payment_MethodCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_ListOf_Payment_MethodCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_List_Payment_Method
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_List_Payment_Method object, not an array, despite the name.
            Return CType(Me.results(0),CU_List_Payment_Method)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_List_UpdateAccountCompletedEventHandler(ByVal sender As Object, ByVal e As CU_List_UpdateAccountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_List_UpdateAccountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_ListAutoUpdate
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_ListAutoUpdate.
            Return CType(Me.results(0),CU_ListAutoUpdate)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Auto_UpdateAccountCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Auto_UpdateAccountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Auto_UpdateAccountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_BaseResponse
        Get
            Me.RaiseExceptionIfNecessary
            ' Auto and single account updates both return just CU_BaseResponse.
            Return CType(Me.results(0),CU_BaseResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Single_UpdateAccountCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Single_UpdateAccountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Single_UpdateAccountCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_BaseResponse
        Get
            Me.RaiseExceptionIfNecessary
            ' Same base type as the auto update. A caller needs TryCast to reach any derived
            ' members.
            Return CType(Me.results(0),CU_BaseResponse)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Change_Payment_MethodCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Change_Payment_MethodCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Change_Payment_MethodCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Add_Modify_Payment_Method
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Add_Modify_Payment_Method, a single object.
            Return CType(Me.results(0),CU_Add_Modify_Payment_Method)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_EndOfDayMessageCompletedEventHandler(ByVal sender As Object, ByVal e As CU_EndOfDayMessageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_EndOfDayMessageCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_EndOfDay()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_EndOfDay.
            Return CType(Me.results(0),CU_EndOfDay())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_CheckServerTimeAPICompletedEventHandler(ByVal sender As Object, ByVal e As CU_CheckServerTimeAPICompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_CheckServerTimeAPICompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_CheckServerTime
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_CheckServerTime. Any time it holds is read only after the failure check
            ' passes.
            Return CType(Me.results(0),CU_CheckServerTime)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_EndOfDayMessageProgramCompletedEventHandler(ByVal sender As Object, ByVal e As CU_EndOfDayMessageProgramCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_EndOfDayMessageProgramCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_EndOfDayPrograms()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_EndOfDayPrograms, a different element type from the plain end-of-day
            ' message call.
            Return CType(Me.results(0),CU_EndOfDayPrograms())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_PartnerDetailCompletedEventHandler(ByVal sender As Object, ByVal e As CU_PartnerDetailCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_PartnerDetailCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Partner. The partner list call returns CU_Partner() with the same
            ' element type.
            Return CType(Me.results(0),CU_Partner)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_ListCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_ListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_ListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Partner.
            Return CType(Me.results(0),CU_Partner())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_User_List_ValCompletedEventHandler(ByVal sender As Object, ByVal e As CU_User_List_ValCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_User_List_ValCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_User_List()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_User_List, not of CU_User.
            Return CType(Me.results(0),CU_User_List())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_AddCardsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_AddCardsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_AddCardsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Add_Cards
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Add_Cards reply.
            Return CType(Me.results(0),CU_Add_Cards)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_List_InactiveCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_List_InactiveCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_List_InactiveCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner_Inactive()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Partner_Inactive.
            Return CType(Me.results(0),CU_Partner_Inactive())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_SectorsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_SectorsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_SectorsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_System_Sector()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_System_Sector.
            Return CType(Me.results(0),CU_System_Sector())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_List_ExtendedCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_List_ExtendedCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_List_ExtendedCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner_Extended()
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Partner_Extended(), shared with the ExtendedDate list completion below.
            Return CType(Me.results(0),CU_Partner_Extended())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_List_ExtendedDateCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_List_ExtendedDateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_List_ExtendedDateCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner_Extended()
        Get
            Me.RaiseExceptionIfNecessary
            ' Same CU_Partner_Extended array type as Partner_List_Extended.
            Return CType(Me.results(0),CU_Partner_Extended())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_List_TerminalCompletedEventHandler(ByVal sender As Object, ByVal e As CU_List_TerminalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_List_TerminalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Terminal_List()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Terminal_List.
            Return CType(Me.results(0),CU_Terminal_List())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Partner_Tags_ListCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Partner_Tags_ListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Partner_Tags_ListCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Partner_Tags()
        Get
            Me.RaiseExceptionIfNecessary
            ' Array of CU_Partner_Tags.
            Return CType(Me.results(0),CU_Partner_Tags())
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_TerminalCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_TerminalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_TerminalCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Terminal
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Terminal. Adding a terminal group returns CU_TerminalGroup instead.
            Return CType(Me.results(0),CU_Terminal)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_TerminalGroupCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_TerminalGroupCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_TerminalGroupCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_TerminalGroup
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_TerminalGroup.
            Return CType(Me.results(0),CU_TerminalGroup)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_Modify_PartnerCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_Modify_PartnerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_Modify_PartnerCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Add_Modify_Partner_Result
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Add_Modify_Partner_Result, shared with the PartnerParams completion below.
            Return CType(Me.results(0),CU_Add_Modify_Partner_Result)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_Modify_PartnerParamsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_Modify_PartnerParamsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_Modify_PartnerParamsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Add_Modify_Partner_Result
        Get
            Me.RaiseExceptionIfNecessary
            ' Same result type as Add_Modify_Partner.
            Return CType(Me.results(0),CU_Add_Modify_Partner_Result)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Transfer_CardCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Transfer_CardCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Transfer_CardCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Card
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Card, shared by the card transfer and card change completions.
            Return CType(Me.results(0),CU_Card)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Check_BalanceCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Check_BalanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Check_BalanceCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Guthaben
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_Guthaben. The Multi, Array and MultiExpiry balance calls each return
            ' their own type.
            Return CType(Me.results(0),CU_Guthaben)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Check_Balance_MultiCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Check_Balance_MultiCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Check_Balance_MultiCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Guthaben_Multi
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Guthaben_Multi, a single object.
            Return CType(Me.results(0),CU_Guthaben_Multi)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Check_Balance_ArrayCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Check_Balance_ArrayCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Check_Balance_ArrayCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Guthaben_ListArray
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Guthaben_ListArray is a single object here, not a Visual Basic array, despite its
            ' name.
            Return CType(Me.results(0),CU_Guthaben_ListArray)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Check_Balance_MultiExpiryCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Check_Balance_MultiExpiryCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Check_Balance_MultiExpiryCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Guthaben_MultiExpiry
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Guthaben_MultiExpiry, a single object.
            Return CType(Me.results(0),CU_Guthaben_MultiExpiry)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Modify_PointsCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Modify_PointsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Modify_PointsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_PointBalance
        Get
            Me.RaiseExceptionIfNecessary
            ' A single CU_PointBalance.
            Return CType(Me.results(0),CU_PointBalance)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_PurchaseCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_PurchaseCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_PurchaseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Purchase
        Get
            Me.RaiseExceptionIfNecessary
            ' CU_Purchase, shared by the purchase, bonus and shop purchase completions.
            Return CType(Me.results(0),CU_Purchase)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_BonusCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_BonusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_BonusCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Purchase
        Get
            Me.RaiseExceptionIfNecessary
            ' The bonus call returns the same CU_Purchase type.
            Return CType(Me.results(0),CU_Purchase)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Add_PurchaseShopCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Add_PurchaseShopCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Add_PurchaseShopCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Purchase
        Get
            Me.RaiseExceptionIfNecessary
            ' The shop purchase call returns the same CU_Purchase type.
            Return CType(Me.results(0),CU_Purchase)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_EncryptStringCompletedEventHandler(ByVal sender As Object, ByVal e As CU_EncryptStringCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_EncryptStringCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' With Option Strict Off, CType to String goes through the Visual Basic runtime
            ' conversion. A boxed number, for example 42, would become "42" instead of throwing,
            ' and Nothing stays Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_DecryptStringCompletedEventHandler(ByVal sender As Object, ByVal e As CU_DecryptStringCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_DecryptStringCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The same String conversion as the encrypt completion. The text is returned exactly
            ' as the reply carried it.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0")>  _
Public Delegate Sub CU_Change_CardCompletedEventHandler(ByVal sender As Object, ByVal e As CU_Change_CardCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CU_Change_CardCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    '''<remarks/>
    Public ReadOnly Property Result() As CU_Card
        Get
            Me.RaiseExceptionIfNecessary
            ' Same CU_Card type as the transfer completion above.
            Return CType(Me.results(0),CU_Card)
        End Get
    End Property
End Class
