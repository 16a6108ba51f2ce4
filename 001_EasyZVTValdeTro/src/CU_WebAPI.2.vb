Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event CU_Add_VoucherCompleted As CU_Add_VoucherCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_Voucher_PINCompleted As CU_Add_Voucher_PINCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Consume_VoucherCompleted As CU_Consume_VoucherCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Consume_Voucher_TerminalgroupCompleted As CU_Consume_Voucher_TerminalgroupCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Consume_Voucher_TerminalGroup_ExtendedCompleted As CU_Consume_Voucher_TerminalGroup_ExtendedCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_AddPartnerRatingCompleted As CU_AddPartnerRatingCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_getPartnerRatingCompleted As CU_getPartnerRatingCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_AdditionalParamsCompleted As CU_Partner_AdditionalParamsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_User_AdditionalParamsCompleted As CU_User_AdditionalParamsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Consume_Voucher_PINCompleted As CU_Consume_Voucher_PINCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Project_Configuration_ApiCompleted As CU_Project_Configuration_ApiCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Get_Product_CodesCompleted As CU_Get_Product_CodesCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Get_Terminal_ConfigurationCompleted As CU_Get_Terminal_ConfigurationCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_HeartbeatCompleted As CU_HeartbeatCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Company_Name_TIDCompleted As CU_Company_Name_TIDCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Project_LogoCompleted As CU_Project_LogoCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Check_Balance_VirtualCompleted As CU_Check_Balance_VirtualCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Show_CampaignDetailCompleted As CU_Show_CampaignDetailCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Show_RedemptionCompleted As CU_Show_RedemptionCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Additional_DataCompleted As CU_Additional_DataCompletedEventHandler
    
End Class
