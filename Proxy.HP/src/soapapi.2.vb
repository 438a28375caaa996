Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each event has its own delegate type, so a handler must match that delegate's signature
    ''' exactly, and one shared handler only fits events whose delegates take the same parameter
    ''' types.
    ''' </summary>
    Public Event DeleteGRECompleted As DeleteGRECompletedEventHandler
    
    ''' <summary>
    ''' Bulk deletes complete through their own events, so a handler on DeleteGRECompleted is
    ''' not notified when DeleteAllGREs finishes.
    ''' </summary>
    Public Event DeleteAllGREsCompleted As DeleteAllGREsCompletedEventHandler
    
    ''' <summary>
    ''' GetGREListCompleted is not tied to the GRE delete events, so a caller that wants a fresh
    ''' list after a delete has to start that request from its own delete handler.
    ''' </summary>
    Public Event GetGREListCompleted As GetGREListCompletedEventHandler
    
    ''' <summary>
    ''' Update and Get events for one setting are independent members, so a handler on
    ''' UpdateEthernetStaticAddrCompleted is not called when GetEthernetStaticAddrCompleted is
    ''' raised, and the reverse also holds.
    ''' </summary>
    Public Event UpdateEthernetStaticAddrCompleted As UpdateEthernetStaticAddrCompletedEventHandler
    
    Public Event GetEthernetStaticAddrCompleted As GetEthernetStaticAddrCompletedEventHandler
    
    Public Event UpdateEthernetNATCompleted As UpdateEthernetNATCompletedEventHandler
    
    Public Event GetEthernetNATCompleted As GetEthernetNATCompletedEventHandler
    
    ''' <summary>
    ''' Like every event in this class, this is an instance member, so handlers attached on one
    ''' soapapi object are not called for events raised by another object.
    ''' </summary>
    Public Event UpdateEthernetDHCPClientIdCompleted As UpdateEthernetDHCPClientIdCompletedEventHandler
    
    Public Event GetEthernetDHCPClientIdCompleted As GetEthernetDHCPClientIdCompletedEventHandler
    
    ''' <summary>
    ''' Alternate IP has add, delete and get events but no update event, so code watching for any
    ''' change must subscribe to both AddEthernetAlternateIPCompleted and
    ''' DeleteEthernetAlternateIPCompleted.
    ''' </summary>
    Public Event AddEthernetAlternateIPCompleted As AddEthernetAlternateIPCompletedEventHandler
    
    Public Event DeleteEthernetAlternateIPCompleted As DeleteEthernetAlternateIPCompletedEventHandler
    
    ''' <summary>
    ''' When several handlers are attached, Visual Basic calls them one after another, in the order
    ''' they were added, on the thread that raises the event.
    ''' </summary>
    Public Event GetEthernetAlternateIPCompleted As GetEthernetAlternateIPCompletedEventHandler
    
    Public Event UpdateEthernetDiscoveryProtocolCompleted As UpdateEthernetDiscoveryProtocolCompletedEventHandler
    
    Public Event GetEthernetDiscoveryProtocolCompleted As GetEthernetDiscoveryProtocolCompletedEventHandler
    
    Public Event UpdateWirelessIGMPSnoopingHelpersStateCompleted As UpdateWirelessIGMPSnoopingHelpersStateCompletedEventHandler
    
    Public Event GetWirelessIGMPSnoopingHelpersStateCompleted As GetWirelessIGMPSnoopingHelpersStateCompletedEventHandler
    
    ''' <summary>
    ''' If no handler is attached, RaiseEvent on this event does nothing, so subscribing is optional
    ''' for each operation.
    ''' </summary>
    Public Event UpdateRIPCompleted As UpdateRIPCompletedEventHandler
    
    Public Event GetRIPCompleted As GetRIPCompletedEventHandler
    
    Public Event UpdateEthernetIPAssignationModeCompleted As UpdateEthernetIPAssignationModeCompletedEventHandler
    
    Public Event GetEthernetIPAssignationModeCompleted As GetEthernetIPAssignationModeCompletedEventHandler
    
    ''' <summary>
    ''' An attached handler keeps its subscriber object reachable for as long as this soapapi
    ''' instance lives, so long-lived clients should detach handlers with RemoveHandler once the
    ''' subscriber is done.
    ''' </summary>
    Public Event UpdateBridgeSpanningTreeProtocolCompleted As UpdateBridgeSpanningTreeProtocolCompletedEventHandler
    
    Public Event GetBridgeSpanningTreeProtocolCompleted As GetBridgeSpanningTreeProtocolCompletedEventHandler
    
    Public Event UpdateVLANBridgeSpanningTreeProtocolCompleted As UpdateVLANBridgeSpanningTreeProtocolCompletedEventHandler
    
    ''' <summary>
    ''' The WithPriority variants are separate events, and handlers on the plain spanning-tree
    ''' events are not notified when a WithPriority call completes.
    ''' </summary>
    Public Event UpdateVLANBridgeSpanningTreeProtocolWithPriorityCompleted As UpdateVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventHandler
    
    ''' <summary>
    ''' RemoveHandler detaches a handler only when given an equal delegate, so writing the same
    ''' inline lambda again does not remove it; keep the delegate in a variable and pass that to
    ''' both AddHandler and RemoveHandler.
    ''' </summary>
    Public Event GetVLANBridgeSpanningTreeProtocolWithPriorityCompleted As GetVLANBridgeSpanningTreeProtocolWithPriorityCompletedEventHandler
    
    Public Event GetVLANBridgeSpanningTreeProtocolCompleted As GetVLANBridgeSpanningTreeProtocolCompletedEventHandler
    
    ''' <summary>
    ''' An exception thrown by a handler propagates back to the code that raised the event, and
    ''' handlers added after the failing one are not called for that raise.
    ''' </summary>
    Public Event ExecuteDHCPCommandCompleted As ExecuteDHCPCommandCompletedEventHandler
    
    Public Event AddPPTPClientCompleted As AddPPTPClientCompletedEventHandler
    
    Public Event UpdatePPTPClientCompleted As UpdatePPTPClientCompletedEventHandler
    
    Public Event GetPPTPClientCompleted As GetPPTPClientCompletedEventHandler
    
    Public Event DeletePPTPClientCompleted As DeletePPTPClientCompletedEventHandler
    
    ''' <summary>
    ''' PPPOE has add, update, get and delete events, plus ExecutePPPOERestartCompleted below, and
    ''' each has its own delegate type.
    ''' </summary>
    Public Event AddPPPOECompleted As AddPPPOECompletedEventHandler
    
    Public Event UpdatePPPOECompleted As UpdatePPPOECompletedEventHandler
    
    Public Event GetPPPOECompleted As GetPPPOECompletedEventHandler
    
    Public Event DeletePPPOECompleted As DeletePPPOECompletedEventHandler
    
    ''' <summary>
    ''' A restart completion arrives only on this event, and handlers on UpdatePPPOECompleted are
    ''' not called for it.
    ''' </summary>
    Public Event ExecutePPPOERestartCompleted As ExecutePPPOERestartCompletedEventHandler
    
    Public Event AddVirtualSCCompleted As AddVirtualSCCompletedEventHandler
    
    Public Event UpdateVirtualSCCompleted As UpdateVirtualSCCompletedEventHandler
    
    Public Event DeleteVirtualSCCompleted As DeleteVirtualSCCompletedEventHandler
    
    ''' <summary>
    ''' Subscribe here as well as to DeleteVirtualSCCompleted if both single and bulk removal
    ''' must be tracked.
    ''' </summary>
    Public Event DeleteAllVirtualSCsCompleted As DeleteAllVirtualSCsCompletedEventHandler
    
    Public Event GetVirtualSCUniqueIdCompleted As GetVirtualSCUniqueIdCompletedEventHandler
    
    Public Event UpdateVirtualSCUserRateCompleted As UpdateVirtualSCUserRateCompletedEventHandler
    
    Public Event GetVirtualSCUserRateCompleted As GetVirtualSCUserRateCompletedEventHandler
    
    ''' <summary>
    ''' Bandwidth control and user rate are separate Update and Get pairs, so a handler on one pair
    ''' sees nothing from the other.
    ''' </summary>
    Public Event UpdateVirtualSCBandwidthControlCompleted As UpdateVirtualSCBandwidthControlCompletedEventHandler
    
    Public Event GetVirtualSCBandwidthControlCompleted As GetVirtualSCBandwidthControlCompletedEventHandler
    
    Public Event UpdateVirtualSCWirelessQoSCompleted As UpdateVirtualSCWirelessQoSCompletedEventHandler
    
    Public Event GetVirtualSCWirelessQoSCompleted As GetVirtualSCWirelessQoSCompletedEventHandler
    
    Public Event UpdateVirtualSCLocationAwareCompleted As UpdateVirtualSCLocationAwareCompletedEventHandler
    
    Public Event GetVirtualSCLocationAwareCompleted As GetVirtualSCLocationAwareCompletedEventHandler
    
    Public Event UpdateVirtualSCIPFiltersStateCompleted As UpdateVirtualSCIPFiltersStateCompletedEventHandler
    
    Public Event GetVirtualSCIPFiltersStateCompleted As GetVirtualSCIPFiltersStateCompletedEventHandler
    
    ''' <summary>
    ''' The per-filter add and delete events are separate from DeleteAllVirtualSCIPFiltersCompleted
    ''' and from the IP filter state events, so tracking the filter list needs handlers on each of
    ''' them.
    ''' </summary>
    Public Event AddVirtualSCIPFilterCompleted As AddVirtualSCIPFilterCompletedEventHandler
    
    Public Event GetVirtualSCIPFiltersCompleted As GetVirtualSCIPFiltersCompletedEventHandler
    
    Public Event DeleteVirtualSCIPFilterCompleted As DeleteVirtualSCIPFilterCompletedEventHandler
    
    Public Event DeleteAllVirtualSCIPFiltersCompleted As DeleteAllVirtualSCIPFiltersCompletedEventHandler
    
    Public Event UpdateVirtualSCMACFiltersModeCompleted As UpdateVirtualSCMACFiltersModeCompletedEventHandler
    
    Public Event GetVirtualSCMACFiltersModeCompleted As GetVirtualSCMACFiltersModeCompletedEventHandler
    
    ''' <summary>
    ''' MAC filters have their own events, apart from the IP filter events, so a handler on
    ''' AddVirtualSCIPFilterCompleted is not called when a MAC filter add completes.
    ''' </summary>
    Public Event AddVirtualSCMACFilterCompleted As AddVirtualSCMACFilterCompletedEventHandler
    
End Class
