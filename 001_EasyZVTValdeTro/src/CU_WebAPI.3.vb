' Declares one public event for each named service operation in a partial SOAP HTTP client class,
' and each event is typed by its own completed-event handler delegate. Nothing here raises the
' events, so this part keeps no state and needs no call order. Option Strict Off allows late
' binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Any handler attached with AddHandler or Handles must be compatible with the event's delegate
    ''' type.
    ''' </summary>
    Public Event VM_Redeem_CampaignItemCompleted As VM_Redeem_CampaignItemCompletedEventHandler
    
    Public Event CU_Show_ChallengeStatusCompleted As CU_Show_ChallengeStatusCompletedEventHandler
    
    Public Event CU_Show_User_CouponCompleted As CU_Show_User_CouponCompletedEventHandler
    
    Public Event CU_Show_CampaignListCompleted As CU_Show_CampaignListCompletedEventHandler
    
    Public Event CU_Show_TransactionsPageCompleted As CU_Show_TransactionsPageCompletedEventHandler
    
    Public Event CU_Show_TransactionsCardCompleted As CU_Show_TransactionsCardCompletedEventHandler
    
    Public Event CU_PayAuthorizedVoucherCompleted As CU_PayAuthorizedVoucherCompletedEventHandler
    
    Public Event CU_PayAuthorizedVoucherDtCompleted As CU_PayAuthorizedVoucherDtCompletedEventHandler
    
    Public Event CU_PayVoucherDtCompleted As CU_PayVoucherDtCompletedEventHandler
    
    Public Event CU_PayVoucher_OfflineCompleted As CU_PayVoucher_OfflineCompletedEventHandler
    
    Public Event CU_PayAuthorizedVoucherReversalCompleted As CU_PayAuthorizedVoucherReversalCompletedEventHandler
    
    Public Event CU_PayAuthorizedVoucherReversalPartialCompleted As CU_PayAuthorizedVoucherReversalPartialCompletedEventHandler
    
    Public Event CU_AuthorizeVoucherCompleted As CU_AuthorizeVoucherCompletedEventHandler
    
    Public Event CU_AuthorizeVoucher_ProductsCompleted As CU_AuthorizeVoucher_ProductsCompletedEventHandler
    
    Public Event CU_AuthorizeVoucher_RefactoredCompleted As CU_AuthorizeVoucher_RefactoredCompletedEventHandler
    
    Public Event CU_Show_TransactionsValueMasterCompleted As CU_Show_TransactionsValueMasterCompletedEventHandler
    
    Public Event CU_Show_TransactionCompleted As CU_Show_TransactionCompletedEventHandler
    
    Public Event CU_Login_UserCompleted As CU_Login_UserCompletedEventHandler
    
    Public Event CU_Modify_UserCompleted As CU_Modify_UserCompletedEventHandler
    
    ''' <summary>
    ''' Each event uses default accessors, so RaiseEvent with no handlers attached does nothing
    ''' rather than throwing.
    ''' </summary>
    Public Event VM_Do_Redeem_CouponCompleted As VM_Do_Redeem_CouponCompletedEventHandler
    
End Class
