' Declares the completion events of a SOAP client proxy class that derives from
' SoapHttpClientProtocol, which supplies the HTTP transport, endpoint URL and XML message
' serialization the class relies on. Each event has its own delegate type, so a subscriber's
' handler must match that delegate's signature. A Visual Basic event with no attached handlers
' does nothing when raised. The events cover switch-port settings, web content files, Iperf server
' and LED modes, global transactions, MAC lists, virtual SC ingress type and station profiles,
' many of them as matching Update and Get pairs. Option Strict Off allows late binding and
' implicit narrowing conversions anywhere in the file.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' This VLAN-mode event has no Update counterpart in this file, unlike most switch-port
    ''' settings that follow.
    ''' </summary>
    Public Event ControlledNetworkGetSwitchPortVLANModeCompleted As ControlledNetworkGetSwitchPortVLANModeCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPortMACFilterStateCompleted As ControlledNetworkUpdateSwitchPortMACFilterStateCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortMACFilterStateCompleted As ControlledNetworkGetSwitchPortMACFilterStateCompletedEventHandler
    
    ''' <summary>
    ''' The MAC filter list events separate adding, deleting one list, deleting all lists and
    ''' getting a list, so a handler on one of them does not observe the others.
    ''' </summary>
    Public Event ControlledNetworkAddSwitchPortMACFilterListCompleted As ControlledNetworkAddSwitchPortMACFilterListCompletedEventHandler
    
    Public Event ControlledNetworkDeleteSwitchPortMACFilterListCompleted As ControlledNetworkDeleteSwitchPortMACFilterListCompletedEventHandler
    
    Public Event ControlledNetworkDeleteAllSwitchPortMACFilterListsCompleted As ControlledNetworkDeleteAllSwitchPortMACFilterListsCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortMACFilterListCompleted As ControlledNetworkGetSwitchPortMACFilterListCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPortQuarantineVLANCompleted As ControlledNetworkUpdateSwitchPortQuarantineVLANCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortQuarantineVLANCompleted As ControlledNetworkGetSwitchPortQuarantineVLANCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPort8021XStateCompleted As ControlledNetworkUpdateSwitchPort8021XStateCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPort8021XStateCompleted As ControlledNetworkGetSwitchPort8021XStateCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateCompleted As ControlledNetworkUpdateSwitchPortRADIUSMACAuthenticationStateCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompleted As ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPortUseVSCStateCompleted As ControlledNetworkUpdateSwitchPortUseVSCStateCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortUseVSCStateCompleted As ControlledNetworkGetSwitchPortUseVSCStateCompletedEventHandler
    
    ''' <summary>
    ''' Egress and ingress rate limiting each have their own Update and Get events, and ingress also
    ''' has a separate pair for its traffic type, giving six distinct events in this group.
    ''' </summary>
    Public Event ControlledNetworkUpdateSwitchPortEgressRateLimitingCompleted As ControlledNetworkUpdateSwitchPortEgressRateLimitingCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortEgressRateLimitingCompleted As ControlledNetworkGetSwitchPortEgressRateLimitingCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPortIngressRateLimitingCompleted As ControlledNetworkUpdateSwitchPortIngressRateLimitingCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortIngressRateLimitingCompleted As ControlledNetworkGetSwitchPortIngressRateLimitingCompletedEventHandler
    
    Public Event ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeCompleted As ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeCompletedEventHandler
    
    Public Event ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompleted As ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompletedEventHandler
    
    ''' <summary>
    ''' Web content files have a Get event and an Execute reset event, with no Update event among
    ''' these declarations.
    ''' </summary>
    Public Event GetWebContentFilesCompleted As GetWebContentFilesCompletedEventHandler
    
    Public Event ExecuteResetWebContentFilesCompleted As ExecuteResetWebContentFilesCompletedEventHandler
    
    ''' <summary>
    ''' The plain Iperf server events and the ControlledNetwork-prefixed ones are distinct events,
    ''' so a handler attached to one pair is never invoked through the other.
    ''' </summary>
    Public Event UpdateIperfServerStateCompleted As UpdateIperfServerStateCompletedEventHandler
    
    Public Event GetIperfServerStateCompleted As GetIperfServerStateCompletedEventHandler
    
    Public Event ControlledNetworkUpdateIperfServerStateCompleted As ControlledNetworkUpdateIperfServerStateCompletedEventHandler
    
    Public Event ControlledNetworkGetIperfServerStateCompleted As ControlledNetworkGetIperfServerStateCompletedEventHandler
    
    Public Event GetDiscoveredSCDevicesCompleted As GetDiscoveredSCDevicesCompletedEventHandler
    
    ''' <summary>
    ''' Open, close and reset of the global transaction are three separate events, so code that must
    ''' react to all three has to subscribe to each one.
    ''' </summary>
    Public Event ExecuteOpenGlobalTransactionCompleted As ExecuteOpenGlobalTransactionCompletedEventHandler
    
    Public Event ExecuteCloseGlobalTransactionCompleted As ExecuteCloseGlobalTransactionCompletedEventHandler
    
    Public Event ExecuteResetGlobalTransactionCompleted As ExecuteResetGlobalTransactionCompletedEventHandler
    
    Public Event UpdateLEDsOperatingModeCompleted As UpdateLEDsOperatingModeCompletedEventHandler
    
    Public Event GetLEDsOperatingModeCompleted As GetLEDsOperatingModeCompletedEventHandler
    
    Public Event ControlledNetworkUpdateLEDsOperatingModeCompleted As ControlledNetworkUpdateLEDsOperatingModeCompletedEventHandler
    
    Public Event ControlledNetworkGetLEDsOperatingModeCompleted As ControlledNetworkGetLEDsOperatingModeCompletedEventHandler
    
    ''' <summary>
    ''' The inheritance setting for LED operating mode appears only in the
    ''' ControlledNetwork-prefixed form, with no plain counterpart.
    ''' </summary>
    Public Event ControlledNetworkUpdateLEDsOperatingModeInheritanceCompleted As ControlledNetworkUpdateLEDsOperatingModeInheritanceCompletedEventHandler
    
    Public Event ControlledNetworkGetLEDsOperatingModeInheritanceCompleted As ControlledNetworkGetLEDsOperatingModeInheritanceCompletedEventHandler
    
    ''' <summary>
    ''' The MAC list group has separate events for updating a list and updating only its name, and
    ''' for deleting one list and deleting all of them.
    ''' </summary>
    Public Event AddMACListCompleted As AddMACListCompletedEventHandler
    
    Public Event UpdateMACListCompleted As UpdateMACListCompletedEventHandler
    
    Public Event UpdateMACListNameCompleted As UpdateMACListNameCompletedEventHandler
    
    Public Event DeleteMACListCompleted As DeleteMACListCompletedEventHandler
    
    Public Event DeleteAllMACListsCompleted As DeleteAllMACListsCompletedEventHandler
    
    ''' <summary>
    ''' GetMACListList and GetMACList are different events, so a handler for one does not receive
    ''' results for the other.
    ''' </summary>
    Public Event GetMACListListCompleted As GetMACListListCompletedEventHandler
    
    Public Event GetMACListCompleted As GetMACListCompletedEventHandler
    
    Public Event UpdateVirtualSCIngressTypeCompleted As UpdateVirtualSCIngressTypeCompletedEventHandler
    
    Public Event GetVirtualSCIngressTypeCompleted As GetVirtualSCIngressTypeCompletedEventHandler
    
    ''' <summary>
    ''' Station profiles have Add, Delete, Update and Get events, while security and WEP encryption
    ''' keys each have their own Update and Get pair.
    ''' </summary>
    Public Event AddStationProfileCompleted As AddStationProfileCompletedEventHandler
    
    Public Event DeleteStationProfileCompleted As DeleteStationProfileCompletedEventHandler
    
    Public Event UpdateStationProfileCompleted As UpdateStationProfileCompletedEventHandler
    
    Public Event GetStationProfileCompleted As GetStationProfileCompletedEventHandler
    
    Public Event UpdateStationProfileSecurityCompleted As UpdateStationProfileSecurityCompletedEventHandler
    
    Public Event GetStationProfileSecurityCompleted As GetStationProfileSecurityCompletedEventHandler
    
    Public Event UpdateStationProfileWEPEncryptionKeysCompleted As UpdateStationProfileWEPEncryptionKeysCompletedEventHandler
    
    Public Event GetStationProfileWEPEncryptionKeysCompleted As GetStationProfileWEPEncryptionKeysCompletedEventHandler
    
End Class
