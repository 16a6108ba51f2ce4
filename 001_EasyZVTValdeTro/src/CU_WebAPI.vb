' Client proxy for a SOAP web service. Because the class inherits SoapHttpClientProtocol, the base
' class sends each call as a SOAP message over HTTP to the address held in Url. This part of the
' class holds one completion-callback field per remote operation, an AuthSoapHd3 value, and the
' state that decides whether default credentials are used. The constructor reads the endpoint from
' application settings and applies a rule for local-file addresses. The Url and
' UseDefaultCredentials properties then share useDefaultCredentialsSetExplicitly, so a credential
' choice made by the caller survives later address changes.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.4161.0"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="CU_WebAPISoap", [Namespace]:="https://loyalty.brain-behind.com"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(BaseEntity)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(CU_BaseRequest))>  _
Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Backing store for AuthSoapHd3Value. The constructor never assigns it, so it stays Nothing
    ''' until a caller sets the property.
    ''' </summary>
    Private authSoapHd3ValueField As AuthSoapHd3
    
    ''' <summary>
    ''' One SendOrPostCallback field per remote operation; none is assigned in the constructor, so
    ''' each starts as Nothing. SendOrPostCallback is the delegate type that
    ''' SynchronizationContext.Post and AsyncOperation.PostOperationCompleted accept for running a
    ''' completion on the caller's context, and the Completed events declared at the end of the
    ''' class are how callers receive those completions.
    ''' </summary>
    Private CU_WebShopPrintAtHome_CouponOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Modify_BasketOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_List_Lunch_MenuOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_VoucherOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_Voucher_PINOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Consume_VoucherOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Consume_Voucher_TerminalgroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Consume_Voucher_TerminalGroup_ExtendedOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_AddPartnerRatingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_getPartnerRatingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_AdditionalParamsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_User_AdditionalParamsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Consume_Voucher_PINOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Project_Configuration_ApiOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Get_Product_CodesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Get_Terminal_ConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_HeartbeatOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Company_Name_TIDOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Project_LogoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Check_Balance_VirtualOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_CampaignDetailOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_RedemptionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Additional_DataOperationCompleted As System.Threading.SendOrPostCallback
    
    Private VM_Redeem_CampaignItemOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_ChallengeStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_User_CouponOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_CampaignListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_TransactionsPageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_TransactionsCardOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PayAuthorizedVoucherOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PayAuthorizedVoucherDtOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PayVoucherDtOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PayVoucher_OfflineOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PayAuthorizedVoucherReversalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PayAuthorizedVoucherReversalPartialOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_AuthorizeVoucherOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_AuthorizeVoucher_ProductsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_AuthorizeVoucher_RefactoredOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_TransactionsValueMasterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Show_TransactionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Login_UserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Modify_UserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private VM_Do_Redeem_CouponOperationCompleted As System.Threading.SendOrPostCallback
    
    Private VM_Change_Merchant_LimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private VM_Redeem_CouponOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Check_Customer_InClusterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_Customer_ToClusterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_getCoinsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_checkIfCustomerExistsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_checkIfPANisAllowedOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_authenticateCustomerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_WebShopPrintAtHomeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_WebShopPrintAtHomeTicketsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_WebShopPrintAtHomeDynamicOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_User_SSO_LoginOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_GetTransactionStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_GetPizzatypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_GetSaladTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_GetDessertTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_GetDrinkTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_ListOf_Payment_MethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_List_UpdateAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Auto_UpdateAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Single_UpdateAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Change_Payment_MethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_EndOfDayMessageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_CheckServerTimeAPIOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_EndOfDayMessageProgramOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_PartnerDetailOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_ListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_User_List_ValOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_AddCardsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_List_InactiveOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_SectorsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_List_ExtendedOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_List_ExtendedDateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_List_TerminalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Partner_Tags_ListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_TerminalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_TerminalGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_Modify_PartnerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_Modify_PartnerParamsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Transfer_CardOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Check_BalanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Check_Balance_MultiOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Check_Balance_ArrayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Check_Balance_MultiExpiryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Modify_PointsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_PurchaseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_BonusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Add_PurchaseShopOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_EncryptStringOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_DecryptStringOperationCompleted As System.Threading.SendOrPostCallback
    
    Private CU_Change_CardOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Tells the Url setter whether it may change UseDefaultCredentials. True means the current
    ''' credential setting must be kept. False means the setting came only from the constructor's
    ''' local-address rule and may be switched off when the address moves away from the local file
    ''' system. As a Boolean field it starts False.
    ''' </summary>
    Private useDefaultCredentialsSetExplicitly As Boolean
    
    '''<remarks/>
    Public Sub New()
        MyBase.New
        ' The endpoint comes from the EasyZVT_ValdeTro_CU_WebAPI application setting. Assigning
        ' through Me.Url runs the overloaded setter below, which checks the base's previous
        ' address before storing the new one.
        Me.Url = My.MySettings.Default.EasyZVT_ValdeTro_CU_WebAPI
        If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
            ' Assigning through the overloaded property also sets
            ' useDefaultCredentialsSetExplicitly to True as a side effect. That is why the flag is
            ' reset on the next line, after this one. Swapping the two lines would leave the flag
            ' True, and default credentials would then stay on even after Url is later pointed at
            ' a non-local address.
            Me.UseDefaultCredentials = true
            Me.useDefaultCredentialsSetExplicitly = false
        Else
            ' For a non-local address UseDefaultCredentials keeps the base default. Marking the
            ' flag True here makes every later Url change skip the credential rule.
            Me.useDefaultCredentialsSetExplicitly = true
        End If
    End Sub
    
    '''<remarks/>
    Public Property AuthSoapHd3Value() As AuthSoapHd3
        Get
            ' Returns whatever was last assigned, with no validation or defaulting.
            Return Me.authSoapHd3ValueField
        End Get
        Set
            ' Stores the value as given; Nothing is accepted and simply clears the stored value.
            Me.authSoapHd3ValueField = value
        End Set
    End Property
    
    '''<remarks/>
    Public Overloads Property Url() As String
        Get
            ' Reads straight from the base class, whose address is the one requests are sent to.
            Return MyBase.Url
        End Get
        Set
            ' All three conditions must hold, and the first one reads MyBase.Url before the
            ' assignment below overwrites it, so it tests the old address. Example: the object is
            ' constructed with a local file address, which gives UseDefaultCredentials True and
            ' the flag False. Setting Url to an http address then satisfies every condition, and
            ' default credentials are switched off. If the caller had set UseDefaultCredentials
            ' itself, the flag is True and the setting is kept. The rule only ever switches
            ' credentials off; moving back to a local address does not switch them on again.
            If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true) _
                        AndAlso (Me.useDefaultCredentialsSetExplicitly = false)) _
                        AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                ' This writes the base property directly rather than Me.UseDefaultCredentials, so
                ' the flag stays False. Going through the overloaded property would mark the
                ' choice as explicit, as if the caller had made it.
                MyBase.UseDefaultCredentials = false
            End If
            ' The new address is stored only after the check above, whether or not the credential
            ' setting changed.
            MyBase.Url = value
        End Set
    End Property
    
    '''<remarks/>
    Public Overloads Property UseDefaultCredentials() As Boolean
        Get
            ' Reports the base class's value, whichever path set it: the constructor, the Url rule
            ' or a caller.
            Return MyBase.UseDefaultCredentials
        End Get
        Set
            ' Any assignment by a caller counts as deliberate, even one that repeats the value
            ' already in effect. Setting the flag after the base value means later Url changes
            ' will no longer turn default credentials off.
            MyBase.UseDefaultCredentials = value
            ' This flag update is also why the constructor must reset the flag after using this
            ' property.
            Me.useDefaultCredentialsSetExplicitly = true
        End Set
    End Property
    
    '''<remarks/>
    Public Event CU_WebShopPrintAtHome_CouponCompleted As CU_WebShopPrintAtHome_CouponCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Modify_BasketCompleted As CU_Modify_BasketCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_List_Lunch_MenuCompleted As CU_Partner_List_Lunch_MenuCompletedEventHandler
    
End Class
