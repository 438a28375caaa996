' Declares the completion events of a SOAP client that derives from SoapHttpClientProtocol, the
' .NET base class that sends SOAP requests over HTTP. The events cover the CDP state, sFlow agent,
' receiver, sampler, counter and global-index tables, and LLDP global and per-agent settings. Each
' event has its own handler delegate type, so a subscriber receives arguments shaped for that one
' operation. Because the class is Partial, these declarations merge with the other parts of
' soapapi when compiled; this part adds no fields, methods or call order.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Update and Get events come in pairs per setting, and subscribers attach with AddHandler or
    ''' through a WithEvents variable; raising an event that has no handlers attached does nothing
    ''' in Visual Basic.
    ''' </summary>
    Public Event UpdateCDPStateCompleted As UpdateCDPStateCompletedEventHandler
    
    Public Event GetCDPStateCompleted As GetCDPStateCompletedEventHandler
    
    ''' <summary>
    ''' The read events for sFlow start here: global interface indexes, the agent, controller and
    ''' device statistics, then one row each from the receiver, counter and sampling tables.
    ''' </summary>
    Public Event GetSflowGlobalIfIndexesCompleted As GetSflowGlobalIfIndexesCompletedEventHandler
    
    Public Event GetSflowAgentCompleted As GetSflowAgentCompletedEventHandler
    
    Public Event GetSflowControllerStatsCompleted As GetSflowControllerStatsCompletedEventHandler
    
    Public Event GetSflowDeviceStatsCompleted As GetSflowDeviceStatsCompletedEventHandler
    
    Public Event GetSflowReceiverTableRowCompleted As GetSflowReceiverTableRowCompletedEventHandler
    
    Public Event GetSflowCounterTableRowCompleted As GetSflowCounterTableRowCompletedEventHandler
    
    Public Event GetSflowSamplingTableRowCompleted As GetSflowSamplingTableRowCompletedEventHandler
    
    ''' <summary>
    ''' Deletions run from the agent tables as a whole down to a single sampler, counter or
    ''' receiver.
    ''' </summary>
    Public Event DeleteAgentTablesCompleted As DeleteAgentTablesCompletedEventHandler
    
    Public Event DeleteSflowSamplerCompleted As DeleteSflowSamplerCompletedEventHandler
    
    Public Event DeleteSflowCounterCompleted As DeleteSflowCounterCompletedEventHandler
    
    ''' <summary>
    ''' Handlers must bind to this exact event name, since Visual Basic matches events by their
    ''' declared name.
    ''' </summary>
    Public Event DeleteSflowRecevierCompleted As DeleteSflowRecevierCompletedEventHandler
    
    ''' <summary>
    ''' Add events for the receiver, counter and sampling rows mirror the delete events above, one
    ''' per table.
    ''' </summary>
    Public Event AddSflowReceiverTableRowCompleted As AddSflowReceiverTableRowCompletedEventHandler
    
    Public Event AddSflowCounterTableRowCompleted As AddSflowCounterTableRowCompletedEventHandler
    
    Public Event AddSflowSamplingTableRowCompleted As AddSflowSamplingTableRowCompletedEventHandler
    
    ''' <summary>
    ''' Update events cover the global table, sFlow as a whole, and each of the sampling, counter
    ''' and receiver tables.
    ''' </summary>
    Public Event UpdateSflowGlobalTableCompleted As UpdateSflowGlobalTableCompletedEventHandler
    
    Public Event UpdateSflowCompleted As UpdateSflowCompletedEventHandler
    
    Public Event UpdateSflowSamplingTableCompleted As UpdateSflowSamplingTableCompletedEventHandler
    
    Public Event UpdateSflowCounterTableCompleted As UpdateSflowCounterTableCompletedEventHandler
    
    Public Event UpdateSflowReceiverTableCompleted As UpdateSflowReceiverTableCompletedEventHandler
    
    ''' <summary>
    ''' The global index table has only Add and Delete events here; there is no Update event for it.
    ''' </summary>
    Public Event AddSflowGlobalIndexTableRowCompleted As AddSflowGlobalIndexTableRowCompletedEventHandler
    
    Public Event DeleteSflowGlobalIndexCompleted As DeleteSflowGlobalIndexCompletedEventHandler
    
    ''' <summary>
    ''' LLDP global settings begin here, in Update and Get pairs for the process state, refresh
    ''' interval and holdtime multiplier, though the pairs are not always listed in the same order.
    ''' </summary>
    Public Event UpdateLLDPProcessStateCompleted As UpdateLLDPProcessStateCompletedEventHandler
    
    Public Event GetLLDPProcessStateCompleted As GetLLDPProcessStateCompletedEventHandler
    
    Public Event GetLLDPRefreshIntervalCompleted As GetLLDPRefreshIntervalCompletedEventHandler
    
    Public Event UpdateLLDPRefreshIntervalCompleted As UpdateLLDPRefreshIntervalCompletedEventHandler
    
    Public Event GetLLDPHoldtimeMultiplierCompleted As GetLLDPHoldtimeMultiplierCompletedEventHandler
    
    Public Event UpdateLLDPHoldtimeMultiplierCompleted As UpdateLLDPHoldtimeMultiplierCompletedEventHandler
    
    ''' <summary>
    ''' The dynamic name settings (state, refresh time and user string) each have an Update event
    ''' and a Get event.
    ''' </summary>
    Public Event UpdateLLDPDynamicNameStateCompleted As UpdateLLDPDynamicNameStateCompletedEventHandler
    
    Public Event GetLLDPDynamicNameStateCompleted As GetLLDPDynamicNameStateCompletedEventHandler
    
    Public Event UpdateLLDPDynamicNameRefreshTimeCompleted As UpdateLLDPDynamicNameRefreshTimeCompletedEventHandler
    
    Public Event GetLLDPDynamicNameRefreshTimeCompleted As GetLLDPDynamicNameRefreshTimeCompletedEventHandler
    
    Public Event UpdateLLDPDynamicNameUserStringCompleted As UpdateLLDPDynamicNameUserStringCompletedEventHandler
    
    Public Event GetLLDPDynamicNameUserStringCompleted As GetLLDPDynamicNameUserStringCompletedEventHandler
    
    Public Event UpdateLLDPFastStartCountCompleted As UpdateLLDPFastStartCountCompletedEventHandler
    
    Public Event GetLLDPFastStartCountCompleted As GetLLDPFastStartCountCompletedEventHandler
    
    ''' <summary>
    ''' The MED ELIN location and the over-local-mesh state have only Update events declared here,
    ''' with no matching Get event.
    ''' </summary>
    Public Event UpdateLLDPMEDELINLocationCompleted As UpdateLLDPMEDELINLocationCompletedEventHandler
    
    Public Event UpdateLLDPOverLocalMeshStateCompleted As UpdateLLDPOverLocalMeshStateCompletedEventHandler
    
    ''' <summary>
    ''' Per-agent LLDP settings follow, each as an Update and Get pair: transmit and receive state,
    ''' then the state of each advertised TLV group.
    ''' </summary>
    Public Event UpdateLLDPAgentTxStateCompleted As UpdateLLDPAgentTxStateCompletedEventHandler
    
    Public Event GetLLDPAgentTxStateCompleted As GetLLDPAgentTxStateCompletedEventHandler
    
    Public Event UpdateLLDPAgentRxStateCompleted As UpdateLLDPAgentRxStateCompletedEventHandler
    
    Public Event GetLLDPAgentRxStateCompleted As GetLLDPAgentRxStateCompletedEventHandler
    
    Public Event UpdateLLDPAgentBasicTLVsStateCompleted As UpdateLLDPAgentBasicTLVsStateCompletedEventHandler
    
    Public Event GetLLDPAgentBasicTLVsStateCompleted As GetLLDPAgentBasicTLVsStateCompletedEventHandler
    
    Public Event UpdateLLDPAgentPortDescriptionStateCompleted As UpdateLLDPAgentPortDescriptionStateCompletedEventHandler
    
    Public Event GetLLDPAgentPortDescriptionStateCompleted As GetLLDPAgentPortDescriptionStateCompletedEventHandler
    
    Public Event UpdateLLDPAgentSystemNameStateCompleted As UpdateLLDPAgentSystemNameStateCompletedEventHandler
    
    Public Event GetLLDPAgentSystemNameStateCompleted As GetLLDPAgentSystemNameStateCompletedEventHandler
    
    Public Event UpdateLLDPAgentSystemDescriptionStateCompleted As UpdateLLDPAgentSystemDescriptionStateCompletedEventHandler
    
    Public Event GetLLDPAgentSystemDescriptionStateCompleted As GetLLDPAgentSystemDescriptionStateCompletedEventHandler
    
    Public Event UpdateLLDPAgentSystemCapabilitiesStateCompleted As UpdateLLDPAgentSystemCapabilitiesStateCompletedEventHandler
    
    Public Event GetLLDPAgentSystemCapabilitiesStateCompleted As GetLLDPAgentSystemCapabilitiesStateCompletedEventHandler
    
    Public Event UpdateLLDPAgent802dot3StateCompleted As UpdateLLDPAgent802dot3StateCompletedEventHandler
    
    Public Event GetLLDPAgent802dot3StateCompleted As GetLLDPAgent802dot3StateCompletedEventHandler
    
    ''' <summary>
    ''' The management IP address pair is the last per-agent setting in this part of the class.
    ''' </summary>
    Public Event UpdateLLDPAgentManagementIPAddressCompleted As UpdateLLDPAgentManagementIPAddressCompletedEventHandler
    
    Public Event GetLLDPAgentManagementIPAddressCompleted As GetLLDPAgentManagementIPAddressCompletedEventHandler
    
End Class
