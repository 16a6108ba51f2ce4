Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event VM_Change_Merchant_LimitCompleted As VM_Change_Merchant_LimitCompletedEventHandler
    
    '''<remarks/>
    Public Event VM_Redeem_CouponCompleted As VM_Redeem_CouponCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Check_Customer_InClusterCompleted As CU_Check_Customer_InClusterCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_Customer_ToClusterCompleted As CU_Add_Customer_ToClusterCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_getCoinsCompleted As CU_getCoinsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_checkIfCustomerExistsCompleted As CU_checkIfCustomerExistsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_checkIfPANisAllowedCompleted As CU_checkIfPANisAllowedCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_authenticateCustomerCompleted As CU_authenticateCustomerCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_WebShopPrintAtHomeCompleted As CU_WebShopPrintAtHomeCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_WebShopPrintAtHomeTicketsCompleted As CU_WebShopPrintAtHomeTicketsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_WebShopPrintAtHomeDynamicCompleted As CU_WebShopPrintAtHomeDynamicCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_User_SSO_LoginCompleted As CU_User_SSO_LoginCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_GetTransactionStatusCompleted As CU_GetTransactionStatusCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_GetPizzatypeCompleted As CU_GetPizzatypeCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_GetSaladTypeCompleted As CU_GetSaladTypeCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_GetDessertTypeCompleted As CU_GetDessertTypeCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_GetDrinkTypeCompleted As CU_GetDrinkTypeCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_ListOf_Payment_MethodCompleted As CU_ListOf_Payment_MethodCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_List_UpdateAccountCompleted As CU_List_UpdateAccountCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Auto_UpdateAccountCompleted As CU_Auto_UpdateAccountCompletedEventHandler
    
End Class
