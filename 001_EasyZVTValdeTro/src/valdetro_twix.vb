' Declares plain data classes for records exchanged with an XML web service: campaigns, balances,
' company and partner details, ratings, lunch menus and voucher payments. Each class is private
' fields behind public read/write properties with no logic, so XmlSerializer maps each property to
' an element of the same name, in declaration order, within the namespace set by the class's
' XmlTypeAttribute. Types link through nested fields and arrays, such as CU_Partner_Rating holding
' CU_Partner_RatingItem entries and CU_Partner_lunchmenu holding CU_Lunch_Menu days.
' CU_BaseResponse gives Status and Error to the voucher result types that inherit it, and nothing
' here validates any value.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' One campaign record: display texts and their colors, a date window, the point cost plus an extra
''' payment, participation limits, the owning company and several image sets. Serializable allows
''' runtime serialization, DebuggerStepThrough makes the debugger step over the one-line accessors,
''' DesignerCategory("code") makes the IDE open the file in code view, and XmlTypeAttribute places
''' the type in the service namespace, so an element from another namespace does not match it. The
''' same attribute set recurs on each class below.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_CampaignDetail
    
    ''' <summary>
    ''' Integer, so a missing CampaignID element leaves 0 after deserialization, and 0 cannot be
    ''' told apart from an absent ID.
    ''' </summary>
    Private campaignIDField As Integer
    
    ''' <summary>
    ''' Free text kept exactly as received; XmlSerializer escapes characters such as &lt; and &amp;
    ''' on write and restores them on read.
    ''' </summary>
    Private descriptionField As String
    
    Private previewField As String
    
    Private conditionsField As String
    
    Private contentField As String
    
    ''' <summary>
    ''' MarketingTags is a single string, not a list; any separator inside it is left for callers to
    ''' split.
    ''' </summary>
    Private marketingTagsField As String
    
    ''' <summary>
    ''' Same zero-when-absent rule as campaignIDField; only the number is held, with no link to a
    ''' coupon object.
    ''' </summary>
    Private couponIDField As Integer
    
    ''' <summary>
    ''' Point cost as a plain Integer; zero or negative values pass through unchecked.
    ''' </summary>
    Private numberOfPointsNeededField As Integer
    
    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so 2.10 stays 2.10 rather than a binary approximation;
    ''' XmlSerializer reads and writes it culture-invariantly with a dot, e.g. "2.10", whatever the
    ''' machine's locale.
    ''' </summary>
    Private additionalPaymentField As Decimal
    
    ''' <summary>
    ''' CU_CampaignTypes has the single member Coupon with value 0, so a fresh object or one read
    ''' without this element reports Coupon; element text other than "Coupon" makes deserialization
    ''' throw.
    ''' </summary>
    Private typeOfCampaignField As CU_CampaignTypes
    
    ''' <summary>
    ''' NoParticipations and ParticipationsInDays are stored independently; nothing here ties the
    ''' count to the day span or rejects negatives.
    ''' </summary>
    Private noParticipationsField As Integer
    
    Private participationsInDaysField As Integer
    
    ''' <summary>
    ''' The spelling PreviewTitel is the XML element name, so changing the property's spelling would
    ''' stop it matching the elements the service sends.
    ''' </summary>
    Private previewTitelField As String
    
    Private titleInImageField As String
    
    Private subTextImageField As String
    
    Private titleDescriptionField As String
    
    ''' <summary>
    ''' The four color fields are plain strings with no format check; whatever notation the service
    ''' uses is passed through untouched.
    ''' </summary>
    Private previewTitelColorField As String
    
    Private titleInImageColorField As String
    
    Private subTextImageColorField As String
    
    Private titleDescriptionColorField As String
    
    ''' <summary>
    ''' Array of CU_CampaignTerminals, a class with no members. XmlSerializer writes a
    ''' Terminalgroups wrapper with one empty CU_CampaignTerminals child per item, so only the item
    ''' count survives: two children read back as a two-element array of empty objects. A Nothing
    ''' array omits the wrapper, and an empty wrapper reads back as a zero-length array.
    ''' </summary>
    Private terminalgroupsField() As CU_CampaignTerminals
    
    Private channelField As String
    
    ''' <summary>
    ''' The three dates fall back to Date.MinValue when their elements are absent; they travel as
    ''' xs:dateTime text, and nothing checks that startDate precedes endDate or where showdate
    ''' falls.
    ''' </summary>
    Private showdateField As Date
    
    Private startDateField As Date
    
    Private endDateField As Date
    
    ''' <summary>
    ''' CompanyID here and Company.CompanyID are separate values; setting one does not update the
    ''' other.
    ''' </summary>
    Private companyIDField As Integer
    
    ''' <summary>
    ''' Single nested CU_PartnerShort, written as a Company element containing its own CompanyID
    ''' child; Nothing omits the element.
    ''' </summary>
    Private companyField As CU_PartnerShort
    
    ''' <summary>
    ''' CU_CampaignAdditional has no members, so this array conveys only how many entries were sent.
    ''' </summary>
    Private campaignInfoField() As CU_CampaignAdditional
    
    ''' <summary>
    ''' The image arrays share the member-less CU_CampaignImages type; each becomes its own wrapper
    ''' element named after the property, so the property name decides which set an entry belongs
    ''' to.
    ''' </summary>
    Private campaignImagesField() As CU_CampaignImages
    
    Private previewImagesField() As CU_CampaignImages
    
    Private detailImagesField() As CU_CampaignImages
    
    ''' <summary>
    ''' FrontImage is an array despite the singular name; it can hold zero, one or many entries.
    ''' </summary>
    Private frontImageField() As CU_CampaignImages
    
    ''' <summary>
    ''' Error text from the service sits beside the data rather than in a base class, so callers
    ''' check it on each object.
    ''' </summary>
    Private errorField As String
    
    ''' <summary>
    ''' Properties map to elements of identical name and case, since XML names are case-sensitive;
    ''' renaming CampaignID to CampaignId, for instance, would leave the value at 0 on every read of
    ''' existing XML, because unknown elements are skipped.
    ''' </summary>
    Public Property CampaignID() As Integer
        Get
            ' Returns the stored field directly with no lazy default, so an unset ID reads as 0.
            Return Me.campaignIDField
        End Get
        Set
            ' Stores without validation; any Integer, including negative ones, is accepted.
            Me.campaignIDField = value
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    Public Property Preview() As String
        Get
            Return Me.previewField
        End Get
        Set
            Me.previewField = value
        End Set
    End Property
    
    Public Property Conditions() As String
        Get
            Return Me.conditionsField
        End Get
        Set
            Me.conditionsField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Lower-case content is the element name used in XML; an element spelled Content would be
    ''' ignored on read.
    ''' </summary>
    Public Property content() As String
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
        End Set
    End Property
    
    Public Property MarketingTags() As String
        Get
            Return Me.marketingTagsField
        End Get
        Set
            Me.marketingTagsField = value
        End Set
    End Property
    
    Public Property CouponID() As Integer
        Get
            Return Me.couponIDField
        End Get
        Set
            Me.couponIDField = value
        End Set
    End Property
    
    Public Property NumberOfPointsNeeded() As Integer
        Get
            Return Me.numberOfPointsNeededField
        End Get
        Set
            Me.numberOfPointsNeededField = value
        End Set
    End Property
    
    Public Property AdditionalPayment() As Decimal
        Get
            Return Me.additionalPaymentField
        End Get
        Set
            Me.additionalPaymentField = value
        End Set
    End Property
    
    Public Property TypeOfCampaign() As CU_CampaignTypes
        Get
            Return Me.typeOfCampaignField
        End Get
        Set
            Me.typeOfCampaignField = value
        End Set
    End Property
    
    Public Property NoParticipations() As Integer
        Get
            Return Me.noParticipationsField
        End Get
        Set
            Me.noParticipationsField = value
        End Set
    End Property
    
    Public Property ParticipationsInDays() As Integer
        Get
            Return Me.participationsInDaysField
        End Get
        Set
            Me.participationsInDaysField = value
        End Set
    End Property
    
    Public Property PreviewTitel() As String
        Get
            Return Me.previewTitelField
        End Get
        Set
            Me.previewTitelField = value
        End Set
    End Property
    
    Public Property TitleInImage() As String
        Get
            Return Me.titleInImageField
        End Get
        Set
            Me.titleInImageField = value
        End Set
    End Property
    
    Public Property SubTextImage() As String
        Get
            Return Me.subTextImageField
        End Get
        Set
            Me.subTextImageField = value
        End Set
    End Property
    
    Public Property TitleDescription() As String
        Get
            Return Me.titleDescriptionField
        End Get
        Set
            Me.titleDescriptionField = value
        End Set
    End Property
    
    Public Property PreviewTitelColor() As String
        Get
            Return Me.previewTitelColorField
        End Get
        Set
            Me.previewTitelColorField = value
        End Set
    End Property
    
    Public Property TitleInImageColor() As String
        Get
            Return Me.titleInImageColorField
        End Get
        Set
            Me.titleInImageColorField = value
        End Set
    End Property
    
    Public Property SubTextImageColor() As String
        Get
            Return Me.subTextImageColorField
        End Get
        Set
            Me.subTextImageColorField = value
        End Set
    End Property
    
    Public Property TitleDescriptionColor() As String
        Get
            Return Me.titleDescriptionColorField
        End Get
        Set
            Me.titleDescriptionColorField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Get hands out the stored array itself, so changing an element through the returned reference
    ''' changes this object.
    ''' </summary>
    Public Property Terminalgroups() As CU_CampaignTerminals()
        Get
            Return Me.terminalgroupsField
        End Get
        Set
            ' Set keeps the caller's array reference rather than a copy, so later edits by the
            ' caller show up here.
            Me.terminalgroupsField = value
        End Set
    End Property
    
    Public Property Channel() As String
        Get
            Return Me.channelField
        End Get
        Set
            Me.channelField = value
        End Set
    End Property
    
    ''' <summary>
    ''' showdate, startDate and endDate keep their lower-case starts in the element names, unlike
    ''' most properties of this class.
    ''' </summary>
    Public Property showdate() As Date
        Get
            Return Me.showdateField
        End Get
        Set
            Me.showdateField = value
        End Set
    End Property
    
    Public Property startDate() As Date
        Get
            Return Me.startDateField
        End Get
        Set
            Me.startDateField = value
        End Set
    End Property
    
    Public Property endDate() As Date
        Get
            Return Me.endDateField
        End Get
        Set
            Me.endDateField = value
        End Set
    End Property
    
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the nested object by reference; it is Nothing unless set or read from XML.
    ''' </summary>
    Public Property Company() As CU_PartnerShort
        Get
            Return Me.companyField
        End Get
        Set
            Me.companyField = value
        End Set
    End Property
    
    Public Property CampaignInfo() As CU_CampaignAdditional()
        Get
            Return Me.campaignInfoField
        End Get
        Set
            Me.campaignInfoField = value
        End Set
    End Property
    
    Public Property CampaignImages() As CU_CampaignImages()
        Get
            Return Me.campaignImagesField
        End Get
        Set
            Me.campaignImagesField = value
        End Set
    End Property
    
    Public Property PreviewImages() As CU_CampaignImages()
        Get
            Return Me.previewImagesField
        End Get
        Set
            Me.previewImagesField = value
        End Set
    End Property
    
    Public Property DetailImages() As CU_CampaignImages()
        Get
            Return Me.detailImagesField
        End Get
        Set
            Me.detailImagesField = value
        End Set
    End Property
    
    Public Property FrontImage() As CU_CampaignImages()
        Get
            Return Me.frontImageField
        End Get
        Set
            Me.frontImageField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Brackets let the reserved word Error serve as a name; the element itself is plain error.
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
''' Account balance snapshot: amount, points and last change, all held as strings. No parsing
''' happens here, so values round-trip exactly as sent and callers must convert them; text that is
''' not a number still loads without complaint. The class has an error field but no status field.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Kontostand
    
    ''' <summary>
    ''' Amount as text; Decimal.Parse without an explicit culture follows the current one, e.g.
    ''' "1.50" reads as 150 under a culture that uses the dot as a group separator.
    ''' </summary>
    Private amountField As String
    
    ''' <summary>
    ''' points is also a string, so comparisons need parsing first; ordinal string comparison would
    ''' put "100" before "20".
    ''' </summary>
    Private pointsField As String
    
    ''' <summary>
    ''' lastchange is text, not Date, so the service's date format is kept verbatim and never
    ''' interpreted here.
    ''' </summary>
    Private lastchangeField As String
    
    Private errorField As String
    
    ''' <summary>
    ''' Element names in this class are all lower-case: amount, points, lastchange, error.
    ''' </summary>
    Public Property amount() As String
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
    
    Public Property points() As String
        Get
            Return Me.pointsField
        End Get
        Set
            Me.pointsField = value
        End Set
    End Property
    
    Public Property lastchange() As String
        Get
            Return Me.lastchangeField
        End Get
        Set
            Me.lastchangeField = value
        End Set
    End Property
    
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
''' Project name, card number, image and error, each typed Object. XmlSerializer writes an Object
''' value with an xsi:type attribute naming its runtime type and, on read, turns an element that
''' lacks xsi:type into an XmlNode array instead of a String. Under Option Strict On, callers must
''' test the runtime type and cast explicitly before using any of these values.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Logo
    
    ''' <summary>
    ''' Set a String here and it serializes as xsd:string; an element arriving with only text and no
    ''' type attribute comes back as XmlNode() holding the text node.
    ''' </summary>
    Private projectNameField As Object
    
    Private projectCardNoField As Object
    
    ''' <summary>
    ''' image may carry any serializable payload; the class neither restricts nor converts it.
    ''' </summary>
    Private imageField As Object
    
    ''' <summary>
    ''' error is Object too, unlike the String error of neighbouring classes, so comparing it with a
    ''' string needs a cast first.
    ''' </summary>
    Private errorField As Object
    
    Public Property ProjectName() As Object
        Get
            Return Me.projectNameField
        End Get
        Set
            Me.projectNameField = value
        End Set
    End Property
    
    Public Property ProjectCardNo() As Object
        Get
            Return Me.projectCardNoField
        End Get
        Set
            Me.projectCardNoField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Lower-case image is the element name.
    ''' </summary>
    Public Property image() As Object
        Get
            Return Me.imageField
        End Get
        Set
            Me.imageField = value
        End Set
    End Property
    
    Public Property [error]() As Object
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
End Class

''' <summary>
''' Contact card for a company: name, postal address, phone, fax, email, web address, logo and
''' status. Every field except logo is a String kept as received; logo is Object and follows the
''' xsi:type rules described for CU_Logo. Address parts are separate fields, so no single formatted
''' address exists here.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Company_Name
    
    Private companyNameField As String
    
    ''' <summary>
    ''' address, zip, city and country are independent strings; zip as text keeps leading zeros,
    ''' e.g. 01234 stays five characters.
    ''' </summary>
    Private addressField As String
    
    Private zipField As String
    
    Private cityField As String
    
    Private countryField As String
    
    Private phoneField As String
    
    Private faxField As String
    
    Private emailField As String
    
    ''' <summary>
    ''' www holds the web address as plain text; no URI parsing or check happens.
    ''' </summary>
    Private wwwField As String
    
    ''' <summary>
    ''' Object-typed logo: its runtime type after reading depends on whether the element carries
    ''' xsi:type.
    ''' </summary>
    Private logoField As Object
    
    ''' <summary>
    ''' status is free text; the code defines no set of allowed values.
    ''' </summary>
    Private statusField As String
    
    Private errorField As String
    
    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    Public Property address() As String
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
        End Set
    End Property
    
    Public Property zip() As String
        Get
            Return Me.zipField
        End Get
        Set
            Me.zipField = value
        End Set
    End Property
    
    Public Property city() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    Public Property phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    Public Property fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    Public Property email() As String
        Get
            Return Me.emailField
        End Get
        Set
            Me.emailField = value
        End Set
    End Property
    
    Public Property www() As String
        Get
            Return Me.wwwField
        End Get
        Set
            Me.wwwField = value
        End Set
    End Property
    
    Public Property logo() As Object
        Get
            Return Me.logoField
        End Get
        Set
            Me.logoField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' One named node with location, status and a response time, all strings. Neither status nor
''' response time is interpreted, so comparing nodes by speed needs parsing the responseTime text
''' first.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Nodes
    
    ''' <summary>
    ''' responseTime carries no unit in its type; the number and any suffix are whatever the sender
    ''' wrote.
    ''' </summary>
    Private responseTimeField As String
    
    Private nameField As String
    
    Private locationField As String
    
    Private statusField As String
    
    Private errorField As String
    
    Public Property responseTime() As String
        Get
            Return Me.responseTimeField
        End Get
        Set
            Me.responseTimeField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Name and Location start upper-case while responseTime and status start lower-case; each
    ''' matches its element exactly.
    ''' </summary>
    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set
            Me.nameField = value
        End Set
    End Property
    
    Public Property Location() As String
        Get
            Return Me.locationField
        End Get
        Set
            Me.locationField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' Settings for a project: currency code, name, host and port, a PIN flag, prefix, language, logo
''' and status. port is a string, so a value such as 8080 must be parsed by the caller and nothing
''' here keeps it within 0 to 65535; PIN is the only Boolean and logo the only Object.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Project_Configuration
    
    ''' <summary>
    ''' currencyCode is text; no list of codes is checked.
    ''' </summary>
    Private currencyCodeField As String
    
    Private projectNameField As String
    
    Private hostnameField As String
    
    Private portField As String
    
    ''' <summary>
    ''' Boolean PIN reads from XML text "true", "false", "1" or "0"; an absent element leaves False,
    ''' and other text makes deserialization fail.
    ''' </summary>
    Private pINField As Boolean
    
    ''' <summary>
    ''' preFix keeps its inner capital F in the element name.
    ''' </summary>
    Private preFixField As String
    
    Private languageField As String
    
    ''' <summary>
    ''' logo is Object, so its type after reading depends on xsi:type as in CU_Logo.
    ''' </summary>
    Private logoField As Object
    
    Private statusField As String
    
    Private errorField As String
    
    Public Property currencyCode() As String
        Get
            Return Me.currencyCodeField
        End Get
        Set
            Me.currencyCodeField = value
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
    
    Public Property hostname() As String
        Get
            Return Me.hostnameField
        End Get
        Set
            Me.hostnameField = value
        End Set
    End Property
    
    Public Property port() As String
        Get
            Return Me.portField
        End Get
        Set
            Me.portField = value
        End Set
    End Property
    
    Public Property PIN() As Boolean
        Get
            Return Me.pINField
        End Get
        Set
            Me.pINField = value
        End Set
    End Property
    
    Public Property preFix() As String
        Get
            Return Me.preFixField
        End Get
        Set
            Me.preFixField = value
        End Set
    End Property
    
    Public Property language() As String
        Get
            Return Me.languageField
        End Get
        Set
            Me.languageField = value
        End Set
    End Property
    
    Public Property logo() As Object
        Get
            Return Me.logoField
        End Get
        Set
            Me.logoField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' One described parameter: a label, a value and a DataType tag. Value is a String whatever
''' DataType says, and DataType has only the member Text, so fresh or absent values report Text and
''' any other text in the XML makes reading fail.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_User_ParamsList
    
    Private descriptionField As String
    
    ''' <summary>
    ''' Value stays text; converting it according to DataType is left to the caller.
    ''' </summary>
    Private valueField As String
    
    Private dataTypeField As DataType
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
        End Set
    End Property
    
    Public Property DataType() As DataType
        Get
            Return Me.dataTypeField
        End Get
        Set
            Me.dataTypeField = value
        End Set
    End Property
End Class

''' <summary>
''' Wraps a list of CU_User_ParamsList entries with status and error. The UserParam array is written
''' as a UserParam element holding one CU_User_ParamsList child per entry; an absent wrapper leaves
''' Nothing, and a For Each over Nothing throws NullReferenceException unless it is tested first.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_User_Params
    
    Private userParamField() As CU_User_ParamsList
    
    Private statusField As String
    
    Private errorField As String
    
    ''' <summary>
    ''' Returns the stored array reference, not a copy.
    ''' </summary>
    Public Property UserParam() As CU_User_ParamsList()
        Get
            Return Me.userParamField
        End Get
        Set
            Me.userParamField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' One rating: who wrote it, the text, a card ID, a numeric score and the entry date. Rating is a
''' plain Integer with no bounds, so any scale the service uses passes through; EntryDate falls back
''' to Date.MinValue when missing.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Partner_RatingItem
    
    Private usernameField As String
    
    Private descriptionField As String
    
    ''' <summary>
    ''' KartenID is a String, so IDs with leading zeros or letters survive unchanged.
    ''' </summary>
    Private kartenIDField As String
    
    ''' <summary>
    ''' A missing Rating element yields 0, which cannot be told apart from a real zero score.
    ''' </summary>
    Private ratingField As Integer
    
    Private entryDateField As Date
    
    Private errorField As String
    
    Public Property Username() As String
        Get
            Return Me.usernameField
        End Get
        Set
            Me.usernameField = value
        End Set
    End Property
    
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
        End Set
    End Property
    
    Public Property KartenID() As String
        Get
            Return Me.kartenIDField
        End Get
        Set
            Me.kartenIDField = value
        End Set
    End Property
    
    Public Property Rating() As Integer
        Get
            Return Me.ratingField
        End Get
        Set
            Me.ratingField = value
        End Set
    End Property
    
    Public Property EntryDate() As Date
        Get
            Return Me.entryDateField
        End Get
        Set
            Me.entryDateField = value
        End Set
    End Property
    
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
''' A company's ratings: its ID and name plus the CU_Partner_RatingItem list, with status and error.
''' FirmaID here is a String while CU_Lunch_Menu.FirmaID is an Integer, so matching the two needs a
''' conversion, e.g. parsing "42" to 42.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Partner_Rating
    
    Private firmaIDField As String
    
    Private firmennameField As String
    
    ''' <summary>
    ''' The array is wrapped in a CU_Partner_RatingList element; entries keep the order of the child
    ''' elements in the XML, and the code does not sort them.
    ''' </summary>
    Private cU_Partner_RatingListField() As CU_Partner_RatingItem
    
    Private statusField As String
    
    Private errorField As String
    
    Public Property FirmaID() As String
        Get
            Return Me.firmaIDField
        End Get
        Set
            Me.firmaIDField = value
        End Set
    End Property
    
    Public Property Firmenname() As String
        Get
            Return Me.firmennameField
        End Get
        Set
            Me.firmennameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The element name is exactly CU_Partner_RatingList, matching this property rather than the
    ''' item class.
    ''' </summary>
    Public Property CU_Partner_RatingList() As CU_Partner_RatingItem()
        Get
            Return Me.cU_Partner_RatingListField
        End Get
        Set
            Me.cU_Partner_RatingListField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' Carries only status and error text and no rating data, so the outcome has to be read from those
''' two strings.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Add_Partner_Rating
    
    ''' <summary>
    ''' status and error are the whole payload; both are Nothing when their elements are absent.
    ''' </summary>
    Private statusField As String
    
    Private errorField As String
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' Date, status, message, receipt, request ID and error, each typed Object. As with CU_Logo, values
''' read without xsi:type arrive as XmlNode arrays, so under Option Strict On every use needs a
''' runtime type test and an explicit cast, and comparing status to a string with = does not
''' compile.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Consume
    
    ''' <summary>
    ''' Despite the name, dateField is Object, not Date, so no date parsing happens on read.
    ''' </summary>
    Private dateField As Object
    
    Private statusField As Object
    
    Private messageField As Object
    
    ''' <summary>
    ''' receipt may carry any serializable object; nothing here shapes its content.
    ''' </summary>
    Private receiptField As Object
    
    Private requestIDField As Object
    
    Private errorField As Object
    
    ''' <summary>
    ''' Brackets escape the keyword Date; the element is named Date.
    ''' </summary>
    Public Property [Date]() As Object
        Get
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property
    
    Public Property status() As Object
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    Public Property message() As Object
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property
    
    Public Property receipt() As Object
        Get
            Return Me.receiptField
        End Get
        Set
            Me.receiptField = value
        End Set
    End Property
    
    Public Property RequestID() As Object
        Get
            Return Me.requestIDField
        End Get
        Set
            Me.requestIDField = value
        End Set
    End Property
    
    Public Property [error]() As Object
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
End Class

''' <summary>
''' Result record with amount, message, date, status and request ID, every one a String, alongside
''' an error. Unlike CU_Consume, values here always read back as strings, and Amount and Date keep
''' whatever format the service sends.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Add_Amount
    
    ''' <summary>
    ''' Amount is text, so arithmetic needs parsing first, and a culture-dependent parse can misread
    ''' the decimal separator.
    ''' </summary>
    Private amountField As String
    
    Private messageField As String
    
    Private dateField As String
    
    ''' <summary>
    ''' Status here starts upper-case while CU_Consume uses status, and the element name follows
    ''' each spelling.
    ''' </summary>
    Private statusField As String
    
    Private requestIDField As String
    
    Private errorField As String
    
    Public Property Amount() As String
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
    
    Public Property message() As String
        Get
            Return Me.messageField
        End Get
        Set
            Me.messageField = value
        End Set
    End Property
    
    Public Property [Date]() As String
        Get
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property
    
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    Public Property RequestID() As String
        Get
            Return Me.requestIDField
        End Get
        Set
            Me.requestIDField = value
        End Set
    End Property
    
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
''' One day's menu for a company: date and weekday, three courses each with an extra note, a price
''' and allergen text. Date and DayOfWeek are separate strings, so nothing keeps the weekday
''' consistent with the date, and the class has no error field.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Lunch_Menu
    
    ''' <summary>
    ''' FirmaID is an Integer and reads as 0 when absent.
    ''' </summary>
    Private firmaIDField As Integer
    
    Private dateField As String
    
    Private dayOfWeekField As String
    
    ''' <summary>
    ''' Each course has a main text and a Zusatz companion; the six strings are independent and any
    ''' may be Nothing.
    ''' </summary>
    Private vorspeiseField As String
    
    Private vorspeiseZusatzField As String
    
    Private hauptspeiseField As String
    
    Private hauptspeiseZusatzField As String
    
    Private nachspeiseField As String
    
    Private nachspeiseZusatzField As String
    
    ''' <summary>
    ''' Preis is a string, so its currency and decimal separator are as sent.
    ''' </summary>
    Private preisField As String
    
    ''' <summary>
    ''' Allergene is a single string; any list structure inside it is left to the caller.
    ''' </summary>
    Private allergeneField As String
    
    Public Property FirmaID() As Integer
        Get
            Return Me.firmaIDField
        End Get
        Set
            Me.firmaIDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' [Date] is a String here, not a Date, unlike the dates in CU_CampaignDetail.
    ''' </summary>
    Public Property [Date]() As String
        Get
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
        End Set
    End Property
    
    Public Property DayOfWeek() As String
        Get
            Return Me.dayOfWeekField
        End Get
        Set
            Me.dayOfWeekField = value
        End Set
    End Property
    
    Public Property Vorspeise() As String
        Get
            Return Me.vorspeiseField
        End Get
        Set
            Me.vorspeiseField = value
        End Set
    End Property
    
    Public Property VorspeiseZusatz() As String
        Get
            Return Me.vorspeiseZusatzField
        End Get
        Set
            Me.vorspeiseZusatzField = value
        End Set
    End Property
    
    Public Property Hauptspeise() As String
        Get
            Return Me.hauptspeiseField
        End Get
        Set
            Me.hauptspeiseField = value
        End Set
    End Property
    
    Public Property HauptspeiseZusatz() As String
        Get
            Return Me.hauptspeiseZusatzField
        End Get
        Set
            Me.hauptspeiseZusatzField = value
        End Set
    End Property
    
    Public Property Nachspeise() As String
        Get
            Return Me.nachspeiseField
        End Get
        Set
            Me.nachspeiseField = value
        End Set
    End Property
    
    Public Property NachspeiseZusatz() As String
        Get
            Return Me.nachspeiseZusatzField
        End Get
        Set
            Me.nachspeiseZusatzField = value
        End Set
    End Property
    
    Public Property Preis() As String
        Get
            Return Me.preisField
        End Get
        Set
            Me.preisField = value
        End Set
    End Property
    
    Public Property Allergene() As String
        Get
            Return Me.allergeneField
        End Get
        Set
            Me.allergeneField = value
        End Set
    End Property
End Class

''' <summary>
''' Partner profile with its lunch menus: IDs, name and address, contact data, coordinates and
''' distance, logo, sector and category arrays, branches, one discount, company data and the
''' CU_Lunch_Menu list. Arrays of member-less types such as CU_BusinessSector carry only a count of
''' entries.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Partner_lunchmenu
    
    ''' <summary>
    ''' ID and FilialID are Integers defaulting to 0, while BuchID is a String, so the three IDs use
    ''' different types.
    ''' </summary>
    Private idField As Integer
    
    Private buchIDField As String
    
    Private filialIDField As Integer
    
    Private companyNameField As String
    
    Private countryField As String
    
    Private businessSectorField() As CU_BusinessSector
    
    Private categoryField() As CU_Partner_Category
    
    ''' <summary>
    ''' HTML is stored as a string; XmlSerializer escapes its markup on write, e.g. &lt;b&gt;
    ''' becomes &amp;lt;b&amp;gt;, and restores it on read, so it is never parsed here.
    ''' </summary>
    Private hTMLContentField As String
    
    Private streetField As String
    
    Private zIPField As String
    
    Private cityField As String
    
    Private phoneField As String
    
    Private faxField As String
    
    Private mailField As String
    
    Private wwwField As String
    
    ''' <summary>
    ''' lat, lon and dist are text; numeric use needs parsing with a known decimal separator, since
    ''' the code fixes none.
    ''' </summary>
    Private latField As String
    
    Private lonField As String
    
    Private distField As String
    
    ''' <summary>
    ''' logo here is a String, unlike the Object logo in CU_Company_Name and
    ''' CU_Project_Configuration.
    ''' </summary>
    Private logoField As String
    
    Private partnerBranchesField() As CU_Partner_Branch
    
    ''' <summary>
    ''' partnerDiscount is a single object rather than an array; a missing element leaves Nothing.
    ''' </summary>
    Private partnerDiscountField As CU_Partner_Discount
    
    Private companyDataField() As CU_User_Data
    
    ''' <summary>
    ''' Days in LunchMenu keep XML order; nothing sorts them by date, which is a string anyway.
    ''' </summary>
    Private lunchMenuField() As CU_Lunch_Menu
    
    Private errorField As String
    
    Public Property ID() As Integer
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
        End Set
    End Property
    
    Public Property BuchID() As String
        Get
            Return Me.buchIDField
        End Get
        Set
            Me.buchIDField = value
        End Set
    End Property
    
    Public Property FilialID() As Integer
        Get
            Return Me.filialIDField
        End Get
        Set
            Me.filialIDField = value
        End Set
    End Property
    
    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set
            Me.companyNameField = value
        End Set
    End Property
    
    Public Property Country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property
    
    Public Property BusinessSector() As CU_BusinessSector()
        Get
            Return Me.businessSectorField
        End Get
        Set
            Me.businessSectorField = value
        End Set
    End Property
    
    Public Property Category() As CU_Partner_Category()
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
        End Set
    End Property
    
    Public Property HTMLContent() As String
        Get
            Return Me.hTMLContentField
        End Get
        Set
            Me.hTMLContentField = value
        End Set
    End Property
    
    ''' <summary>
    ''' street and the other lower-case properties here (www, lat, lon, dist, logo, partnerBranches,
    ''' partnerDiscount) keep their spelling as element names.
    ''' </summary>
    Public Property street() As String
        Get
            Return Me.streetField
        End Get
        Set
            Me.streetField = value
        End Set
    End Property
    
    Public Property ZIP() As String
        Get
            Return Me.zIPField
        End Get
        Set
            Me.zIPField = value
        End Set
    End Property
    
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set
            Me.cityField = value
        End Set
    End Property
    
    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set
            Me.phoneField = value
        End Set
    End Property
    
    Public Property Fax() As String
        Get
            Return Me.faxField
        End Get
        Set
            Me.faxField = value
        End Set
    End Property
    
    Public Property Mail() As String
        Get
            Return Me.mailField
        End Get
        Set
            Me.mailField = value
        End Set
    End Property
    
    Public Property www() As String
        Get
            Return Me.wwwField
        End Get
        Set
            Me.wwwField = value
        End Set
    End Property
    
    Public Property lat() As String
        Get
            Return Me.latField
        End Get
        Set
            Me.latField = value
        End Set
    End Property
    
    Public Property lon() As String
        Get
            Return Me.lonField
        End Get
        Set
            Me.lonField = value
        End Set
    End Property
    
    Public Property dist() As String
        Get
            Return Me.distField
        End Get
        Set
            Me.distField = value
        End Set
    End Property
    
    Public Property logo() As String
        Get
            Return Me.logoField
        End Get
        Set
            Me.logoField = value
        End Set
    End Property
    
    Public Property partnerBranches() As CU_Partner_Branch()
        Get
            Return Me.partnerBranchesField
        End Get
        Set
            Me.partnerBranchesField = value
        End Set
    End Property
    
    Public Property partnerDiscount() As CU_Partner_Discount
        Get
            Return Me.partnerDiscountField
        End Get
        Set
            Me.partnerDiscountField = value
        End Set
    End Property
    
    Public Property CompanyData() As CU_User_Data()
        Get
            Return Me.companyDataField
        End Get
        Set
            Me.companyDataField = value
        End Set
    End Property
    
    Public Property LunchMenu() As CU_Lunch_Menu()
        Get
            Return Me.lunchMenuField
        End Get
        Set
            Me.lunchMenuField = value
        End Set
    End Property
    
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
''' Shared Status and Error for voucher results. Each XmlInclude names a derived type so that an
''' XmlSerializer built for CU_BaseResponse can write an instance of it with xsi:type naming the
''' subtype and read it back as that subtype; serializing a derived type not in this list through
''' the base throws InvalidOperationException.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Authorize_Voucher_Refactored)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Pay_Authorized_Voucher_Reversal)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Pay_Voucher)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Terminal_Configuration)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Product)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_BaseReceipt)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Consume_Voucher_Internal)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_Consume_Voucher_Response)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_PrintAtHomeResponse)),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_BaseResponse
    
    Private statusField As String
    
    Private errorField As String
    
    ''' <summary>
    ''' Upper-case Status and Error are the base element names inherited by the subclasses.
    ''' </summary>
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
    Public Property [Error]() As String
        Get
            Return Me.errorField
        End Get
        Set
            Me.errorField = value
        End Set
    End Property
End Class

''' <summary>
''' Authorization result: transaction ID, currency, card, date, available balance, authorized amount
''' and terminal group. It redeclares status and error, and since VB names ignore case these hide
''' the inherited Status and Error, so a value set through a CU_BaseResponse reference lands in the
''' base field and is not seen through this class's properties, and the other way round.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Authorize_Voucher_Refactored
    Inherits CU_BaseResponse
    
    Private transactionIDField As String
    
    Private currencyField As String
    
    Private cardIDField As String
    
    ''' <summary>
    ''' transactionDate falls back to Date.MinValue when missing.
    ''' </summary>
    Private transactionDateField As Date
    
    ''' <summary>
    ''' availBalance and authorizedAmount are independent Decimals; nothing checks that the
    ''' authorized amount fits within the balance.
    ''' </summary>
    Private availBalanceField As Decimal
    
    Private authorizedAmountField As Decimal
    
    Private terminalGroupField As String
    
    ''' <summary>
    ''' Storage separate from the inherited statusField of CU_BaseResponse; the two can hold
    ''' different values.
    ''' </summary>
    Private statusField As String
    
    Private errorField As String
    
    Public Property transactionID() As String
        Get
            Return Me.transactionIDField
        End Get
        Set
            Me.transactionIDField = value
        End Set
    End Property
    
    Public Property currency() As String
        Get
            Return Me.currencyField
        End Get
        Set
            Me.currencyField = value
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
    
    Public Property transactionDate() As Date
        Get
            Return Me.transactionDateField
        End Get
        Set
            Me.transactionDateField = value
        End Set
    End Property
    
    Public Property availBalance() As Decimal
        Get
            Return Me.availBalanceField
        End Get
        Set
            Me.availBalanceField = value
        End Set
    End Property
    
    Public Property authorizedAmount() As Decimal
        Get
            Return Me.authorizedAmountField
        End Get
        Set
            Me.authorizedAmountField = value
        End Set
    End Property
    
    Public Property terminalGroup() As String
        Get
            Return Me.terminalGroupField
        End Get
        Set
            Me.terminalGroupField = value
        End Set
    End Property
    
    Public Property status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
        End Set
    End Property
    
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
''' Reversal result adding the new balance, transaction ID and refunded amount to the inherited
''' Status and Error. It declares no status of its own, so the base properties apply directly.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Pay_Authorized_Voucher_Reversal
    Inherits CU_BaseResponse
    
    ''' <summary>
    ''' Decimal fields read 0 when absent, so a refund of 0 and a missing refund look the same.
    ''' </summary>
    Private balanceEuroNewField As Decimal
    
    Private transactionIdField As String
    
    Private amountEuroRefundedField As Decimal
    
    Public Property BalanceEuroNew() As Decimal
        Get
            Return Me.balanceEuroNewField
        End Get
        Set
            Me.balanceEuroNewField = value
        End Set
    End Property
    
    Public Property TransactionId() As String
        Get
            Return Me.transactionIdField
        End Get
        Set
            Me.transactionIdField = value
        End Set
    End Property
    
    Public Property AmountEuroRefunded() As Decimal
        Get
            Return Me.amountEuroRefundedField
        End Get
        Set
            Me.amountEuroRefundedField = value
        End Set
    End Property
End Class

''' <summary>
''' Payment result with balance, transaction ID and amount on top of the inherited Status and Error;
''' as with the reversal, nothing is redeclared.
''' </summary>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Pay_Voucher
    Inherits CU_BaseResponse
    
    ''' <summary>
    ''' Balance and Amount are separate Decimals; the class does not derive one from the other.
    ''' </summary>
    Private balanceField As Decimal
    
    Private transactionIDField As String
    
    Private amountField As Decimal
    
    Public Property Balance() As Decimal
        Get
            Return Me.balanceField
        End Get
        Set
            Me.balanceField = value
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
    
    Public Property Amount() As Decimal
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_BusinessSector
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_CampaignAdditional
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_CampaignImages
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_CampaignTerminals
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Partner_Branch
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Partner_Category
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_Partner_Discount
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_PartnerShort
    
    ''' <summary>
    ''' The only member of CU_PartnerShort; it reads as 0 when the element is missing.
    ''' </summary>
    Private companyIDField As Integer
    
    Public Property CompanyID() As Integer
        Get
            Return Me.companyIDField
        End Get
        Set
            Me.companyIDField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.SerializableAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Class CU_User_Data
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Enum CU_CampaignTypes
    
    '''<remarks/>
    Coupon
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.4161.0"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="https://rewards.vendor.example")>  _
Public Enum DataType
    
    '''<remarks/>
    Text
End Enum
