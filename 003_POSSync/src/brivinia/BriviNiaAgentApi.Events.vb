Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace brivinia
    
    Partial Public Class BriviNiaAgentApi
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Event StergecaseCompleted As StergecaseCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificacaseCompleted As ModificacaseCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugacaseCompleted As AdaugacaseCompletedEventHandler
        
        '''<remarks/>
        Public Event GetcasieriAsXMLCompleted As GetcasieriAsXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event StergecasierCompleted As StergecasierCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificacasierCompleted As ModificacasierCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugacasierCompleted As AdaugacasierCompletedEventHandler
        
        '''<remarks/>
        Public Event SETSINCFCompleted As SETSINCFCompletedEventHandler
        
        '''<remarks/>
        Public Event _7OFFLNSYNCPOSCompleted As _7OFFLNSYNCPOSCompletedEventHandler
        
        '''<remarks/>
        Public Event _7SYNCPOSCompleted As _7SYNCPOSCompletedEventHandler
        
        '''<remarks/>
        Public Event MstocataValidareCompleted As MstocataValidareCompletedEventHandler
        
        '''<remarks/>
        Public Event GetMstocataAsXMLCompleted As GetMstocataAsXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event StergeMstocataCompleted As StergeMstocataCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificaMstocataArticolCompleted As ModificaMstocataArticolCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificaMstocataCategorieCompleted As ModificaMstocataCategorieCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificaMstocataCompleted As ModificaMstocataCompletedEventHandler
        
        '''<remarks/>
        Public Event adaugaMstocataArticolCompleted As adaugaMstocataArticolCompletedEventHandler
        
        '''<remarks/>
        Public Event adaugaMstocataCategorieCompleted As adaugaMstocataCategorieCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugaMstocataCompleted As AdaugaMstocataCompletedEventHandler
        
        '''<remarks/>
        Public Event GETSEQ_CURVALCompleted As GETSEQ_CURVALCompletedEventHandler
        
        '''<remarks/>
        Public Event _7SetMstocPretvCompleted As _7SetMstocPretvCompletedEventHandler
        
        '''<remarks/>
        Public Event _7CheckStocCompleted As _7CheckStocCompletedEventHandler
        
        '''<remarks/>
        Public Event statiStComenziCompleted As statiStComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event FisaClientCompleted As FisaClientCompletedEventHandler
        
        '''<remarks/>
        Public Event Soldclient_noAgentCompleted As Soldclient_noAgentCompletedEventHandler
        
        '''<remarks/>
        Public Event SoldclientCompleted As SoldclientCompletedEventHandler
        
        '''<remarks/>
        Public Event _7ListaComenzilorCompleted As _7ListaComenzilorCompletedEventHandler
        
        '''<remarks/>
        Public Event _7ComRezstocCompleted As _7ComRezstocCompletedEventHandler
        
        '''<remarks/>
        Public Event RezervareStocCompleted As RezervareStocCompletedEventHandler
        
        '''<remarks/>
        Public Event ConfirmareDepComandaCompleted As ConfirmareDepComandaCompletedEventHandler
        
        '''<remarks/>
        Public Event depunereComenziCompleted As depunereComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event _7GetclientordersCompleted As _7GetclientordersCompletedEventHandler
        
        '''<remarks/>
        Public Event getAComenziAsXmlCompleted As getAComenziAsXmlCompletedEventHandler
        
        '''<remarks/>
        Public Event getComenziAsXmlCompleted As getComenziAsXmlCompletedEventHandler
        
        '''<remarks/>
        Public Event getNr_evidComandaCompleted As getNr_evidComandaCompletedEventHandler
        
        '''<remarks/>
        Public Event StergeAComenziCompleted As StergeAComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event StergeComenziCompleted As StergeComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificaAComenziCompleted As ModificaAComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificaComenziCompleted As ModificaComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugaAComenziCompleted As AdaugaAComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugaComenziCompleted As AdaugaComenziCompletedEventHandler
        
        '''<remarks/>
        Public Event GetCatartAsXMLCompleted As GetCatartAsXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event StergecatartCompleted As StergecatartCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificacatartCompleted As ModificacatartCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugacatartCompleted As AdaugacatartCompletedEventHandler
        
        '''<remarks/>
        Public Event GetcatcliAsXMLCompleted As GetcatcliAsXMLCompletedEventHandler
        
        '''<remarks/>
        Public Event StergecatcliCompleted As StergecatcliCompletedEventHandler
        
        '''<remarks/>
        Public Event ModificacatcliCompleted As ModificacatcliCompletedEventHandler
        
        '''<remarks/>
        Public Event AdaugacatcliCompleted As AdaugacatcliCompletedEventHandler
        
        '''<remarks/>
        Public Event _7addNewClientFromPocketPCCompleted As _7addNewClientFromPocketPCCompletedEventHandler
        
        '''<remarks/>
        Public Event clientcatValidareCompleted As clientcatValidareCompletedEventHandler
        
        '''<remarks/>
        Public Event getClientcatasXMLCompleted As getClientcatasXMLCompletedEventHandler
    End Class
    
End Namespace
