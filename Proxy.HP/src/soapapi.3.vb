' Declares public completion events on soapapi, a SOAP client proxy that inherits
' SoapHttpClientProtocol, covering MAC filters, security, WEP, PSK, SSID, radio, access control,
' filtering, ingress and egress mappings and realm state for the virtual SC. Each event's
' signature comes from its own handler delegate type, so subscribers must match that delegate.
' Option Strict Off in this file allows late binding and implicit narrowing conversions, while
' Option Explicit On still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' A VB event keeps a delegate list, and handlers run in the order they were added; RaiseEvent
    ''' with no subscribers does nothing, so leaving an event unhandled is harmless.
    ''' </summary>
    Public Event GetVirtualSCMACFiltersCompleted As GetVirtualSCMACFiltersCompletedEventHandler
    
    Public Event DeleteVirtualSCMACFilterCompleted As DeleteVirtualSCMACFilterCompletedEventHandler
    
    ''' <summary>
    ''' Separate events exist for deleting one filter and deleting all filters, so a handler on one
    ''' is not notified of the other.
    ''' </summary>
    Public Event DeleteAllVirtualSCMACFiltersCompleted As DeleteAllVirtualSCMACFiltersCompletedEventHandler
    
    ''' <summary>
    ''' Most settings come in Update/Get pairs, and each direction has its own event, so code that
    ''' must react to both a write and a read needs two handlers.
    ''' </summary>
    Public Event UpdateVirtualSCMACBasedAuthCompleted As UpdateVirtualSCMACBasedAuthCompletedEventHandler
    
    Public Event GetVirtualSCMACBasedAuthCompleted As GetVirtualSCMACBasedAuthCompletedEventHandler
    
    Public Event UpdateVirtualSCWEPCompleted As UpdateVirtualSCWEPCompletedEventHandler
    
    Public Event GetVirtualSCWEPCompleted As GetVirtualSCWEPCompletedEventHandler
    
    Public Event UpdateVirtualSCSecurityCompleted As UpdateVirtualSCSecurityCompletedEventHandler
    
    Public Event GetVirtualSCSecurityCompleted As GetVirtualSCSecurityCompletedEventHandler
    
    Public Event UpdateVirtualSCPSKCompleted As UpdateVirtualSCPSKCompletedEventHandler
    
    Public Event GetVirtualSCPSKCompleted As GetVirtualSCPSKCompletedEventHandler
    
    Public Event UpdateVirtualSCWPAAtMSCCompleted As UpdateVirtualSCWPAAtMSCCompletedEventHandler
    
    Public Event GetVirtualSCWPAAtMSCCompleted As GetVirtualSCWPAAtMSCCompletedEventHandler
    
    ''' <summary>
    ''' Renaming or removing any of these events breaks subscribers that use a Handles clause on a
    ''' WithEvents field, because those bindings are checked by name at compile time.
    ''' </summary>
    Public Event UpdateVirtualSCSSIDCompleted As UpdateVirtualSCSSIDCompletedEventHandler
    
    Public Event GetVirtualSCSSIDCompleted As GetVirtualSCSSIDCompletedEventHandler
    
    Public Event UpdateVirtualSCBeaconCompleted As UpdateVirtualSCBeaconCompletedEventHandler
    
    Public Event GetVirtualSCBeaconCompleted As GetVirtualSCBeaconCompletedEventHandler
    
    Public Event UpdateVirtualSCDataRateCompleted As UpdateVirtualSCDataRateCompletedEventHandler
    
    Public Event GetVirtualSCDataRateCompleted As GetVirtualSCDataRateCompletedEventHandler
    
    Public Event UpdateVirtualSCBroadcastCompleted As UpdateVirtualSCBroadcastCompletedEventHandler
    
    Public Event GetVirtualSCBroadcastCompleted As GetVirtualSCBroadcastCompletedEventHandler
    
    Public Event UpdateVirtualSCMaxAssociationCompleted As UpdateVirtualSCMaxAssociationCompletedEventHandler
    
    Public Event GetVirtualSCMaxAssociationCompleted As GetVirtualSCMaxAssociationCompletedEventHandler
    
    ''' <summary>
    ''' An exception thrown by one handler propagates out of the raise and stops later handlers on
    ''' the same event from running.
    ''' </summary>
    Public Event UpdateVirtualSCRadioStateCompleted As UpdateVirtualSCRadioStateCompletedEventHandler
    
    Public Event GetVirtualSCRadioStateCompleted As GetVirtualSCRadioStateCompletedEventHandler
    
    Public Event UpdateVirtualSCPublicForwardingCompleted As UpdateVirtualSCPublicForwardingCompletedEventHandler
    
    Public Event GetVirtualSCPublicForwardingCompleted As GetVirtualSCPublicForwardingCompletedEventHandler
    
    Public Event UpdateVirtualSCWirelessToLANBridgingCompleted As UpdateVirtualSCWirelessToLANBridgingCompletedEventHandler
    
    Public Event GetVirtualSCWirelessToLANBridgingCompleted As GetVirtualSCWirelessToLANBridgingCompletedEventHandler
    
    Public Event UpdateVirtualSCHTMLRedirectCompleted As UpdateVirtualSCHTMLRedirectCompletedEventHandler
    
    Public Event GetVirtualSCHTMLRedirectCompleted As GetVirtualSCHTMLRedirectCompletedEventHandler
    
    Public Event UpdateVirtualSCAccessControlCompleted As UpdateVirtualSCAccessControlCompletedEventHandler
    
    Public Event GetVirtualSCAccessControlCompleted As GetVirtualSCAccessControlCompletedEventHandler
    
    Public Event UpdateVirtualSCUseForAuthenticationCompleted As UpdateVirtualSCUseForAuthenticationCompletedEventHandler
    
    Public Event GetVirtualSCUseForAuthenticationCompleted As GetVirtualSCUseForAuthenticationCompletedEventHandler
    
    Public Event UpdateVirtualSCUseAccessControllerCompleted As UpdateVirtualSCUseAccessControllerCompletedEventHandler
    
    Public Event GetVirtualSCUseAccessControllerCompleted As GetVirtualSCUseAccessControllerCompletedEventHandler
    
    Public Event UpdateVirtualSCHTMLAuthenticationCompleted As UpdateVirtualSCHTMLAuthenticationCompletedEventHandler
    
    Public Event GetVirtualSCHTMLAuthenticationCompleted As GetVirtualSCHTMLAuthenticationCompletedEventHandler
    
    Public Event UpdateVirtualSCVPNAuthenticationCompleted As UpdateVirtualSCVPNAuthenticationCompletedEventHandler
    
    Public Event GetVirtualSCVPNAuthenticationCompleted As GetVirtualSCVPNAuthenticationCompletedEventHandler
    
    ''' <summary>
    ''' The three wireless security filter settings (mode, MAC, custom) each have their own Update
    ''' and Get events rather than sharing one.
    ''' </summary>
    Public Event UpdateVirtualSCWirelessSecurityFilterModeCompleted As UpdateVirtualSCWirelessSecurityFilterModeCompletedEventHandler
    
    Public Event GetVirtualSCWirelessSecurityFilterModeCompleted As GetVirtualSCWirelessSecurityFilterModeCompletedEventHandler
    
    Public Event UpdateVirtualSCWirelessSecurityFilterMACCompleted As UpdateVirtualSCWirelessSecurityFilterMACCompletedEventHandler
    
    Public Event GetVirtualSCWirelessSecurityFilterMACCompleted As GetVirtualSCWirelessSecurityFilterMACCompletedEventHandler
    
    Public Event UpdateVirtualSCWirelessSecurityFilterCustomCompleted As UpdateVirtualSCWirelessSecurityFilterCustomCompletedEventHandler
    
    Public Event GetVirtualSCWirelessSecurityFilterCustomCompleted As GetVirtualSCWirelessSecurityFilterCustomCompletedEventHandler
    
    ''' <summary>
    ''' Ingress mappings use an Add, Delete, DeleteAll and Get group, unlike the Update/Get pairs
    ''' used elsewhere, so each of those operations has its own event.
    ''' </summary>
    Public Event AddVirtualSCIngressMappingCompleted As AddVirtualSCIngressMappingCompletedEventHandler
    
    Public Event DeleteVirtualSCIngressMappingCompleted As DeleteVirtualSCIngressMappingCompletedEventHandler
    
    Public Event DeleteAllVirtualSCIngressMappingsCompleted As DeleteAllVirtualSCIngressMappingsCompletedEventHandler
    
    Public Event GetVirtualSCIngressMappingCompleted As GetVirtualSCIngressMappingCompletedEventHandler
    
    ''' <summary>
    ''' Egress mapping has only Update and Get events, with no Add or Delete counterpart.
    ''' </summary>
    Public Event UpdateVirtualSCEgressMappingCompleted As UpdateVirtualSCEgressMappingCompletedEventHandler
    
    Public Event GetVirtualSCEgressMappingCompleted As GetVirtualSCEgressMappingCompletedEventHandler
    
    Public Event UpdateVirtualSCRealmStateCompleted As UpdateVirtualSCRealmStateCompletedEventHandler
    
    ''' <summary>
    ''' An event holds references to its handlers' target objects, so subscribers stay reachable
    ''' while the proxy lives unless they are removed with RemoveHandler.
    ''' </summary>
    Public Event GetVirtualSCRealmStateCompleted As GetVirtualSCRealmStateCompletedEventHandler
End Class
