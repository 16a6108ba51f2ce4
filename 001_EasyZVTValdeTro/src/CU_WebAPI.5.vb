Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class CU_WebAPI
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event CU_Single_UpdateAccountCompleted As CU_Single_UpdateAccountCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Change_Payment_MethodCompleted As CU_Change_Payment_MethodCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_EndOfDayMessageCompleted As CU_EndOfDayMessageCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_CheckServerTimeAPICompleted As CU_CheckServerTimeAPICompletedEventHandler
    
    '''<remarks/>
    Public Event CU_EndOfDayMessageProgramCompleted As CU_EndOfDayMessageProgramCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_PartnerDetailCompleted As CU_PartnerDetailCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_ListCompleted As CU_Partner_ListCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_User_List_ValCompleted As CU_User_List_ValCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_AddCardsCompleted As CU_AddCardsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_List_InactiveCompleted As CU_Partner_List_InactiveCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_SectorsCompleted As CU_SectorsCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_List_ExtendedCompleted As CU_Partner_List_ExtendedCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_List_ExtendedDateCompleted As CU_Partner_List_ExtendedDateCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_List_TerminalCompleted As CU_List_TerminalCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Partner_Tags_ListCompleted As CU_Partner_Tags_ListCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_TerminalCompleted As CU_Add_TerminalCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_TerminalGroupCompleted As CU_Add_TerminalGroupCompletedEventHandler
    
    '''<remarks/>
    Public Event CU_Add_Modify_PartnerCompleted As CU_Add_Modify_PartnerCompletedEventHandler
    
End Class
