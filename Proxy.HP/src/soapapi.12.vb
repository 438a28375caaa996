' Declares a set of public completion events on a SOAP-over-HTTP client proxy class, one for each
' remote operation named in the events, so callers can be notified when an operation finishes.
' Each event gets its handler signature from a delegate type with the same name plus EventHandler,
' so changing a handler's parameters means changing that delegate. Option Strict Off lets the
' class's code use late binding and implicit narrowing conversions, which would be compile errors
' under Option Strict On. Because the class is Partial, these events merge with every other member
' declared for soapapi, and the inherited SoapHttpClientProtocol supplies the HTTP and SOAP
' message handling.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Subscribers attach with AddHandler or through a WithEvents variable with a Handles clause.
    ''' Raising an event that has no subscribers does nothing, so a completion that nobody listens
    ''' for passes unnoticed and raises no error.
    ''' </summary>
    Public Event GetSatelliteListStatusCompleted As GetSatelliteListStatusCompletedEventHandler
    
    Public Event GetWDSInterfacesStatusCompleted As GetWDSInterfacesStatusCompletedEventHandler
    
    Public Event GetDWDSPossiblePeerListStatusCompleted As GetDWDSPossiblePeerListStatusCompletedEventHandler
    
    Public Event GetAuthenticatedAccessControlledUserListCompleted As GetAuthenticatedAccessControlledUserListCompletedEventHandler
    
    ''' <summary>
    ''' Only code inside soapapi can raise these events with RaiseEvent. Outside code can only add
    ''' or remove handlers, so a caller cannot fake a completion notification.
    ''' </summary>
    Public Event GetAuthenticatedNonAccessControlledUserListCompleted As GetAuthenticatedNonAccessControlledUserListCompletedEventHandler
    
    Public Event GetRADIUSServerTotalStatisticsCompleted As GetRADIUSServerTotalStatisticsCompletedEventHandler
    
    Public Event GetRADIUSServerClientStatisticsCompleted As GetRADIUSServerClientStatisticsCompletedEventHandler
    
    ''' <summary>
    ''' Several settings have paired Update and Get events, but each pair is two separate events. A
    ''' handler on one does not receive notifications raised on the other, so code that needs both
    ''' must subscribe to both.
    ''' </summary>
    Public Event UpdateVirtualSCDHCPRelayCompleted As UpdateVirtualSCDHCPRelayCompletedEventHandler
    
    Public Event GetVirtualSCDHCPRelayCompleted As GetVirtualSCDHCPRelayCompletedEventHandler
    
    Public Event UpdateVirtualSCDHCPServerCompleted As UpdateVirtualSCDHCPServerCompletedEventHandler
    
    ''' <summary>
    ''' The handler for each of the Add, Delete and Get fixed-lease events has the signature of its
    ''' own delegate, so one method can serve all three only if the three delegates share a
    ''' compatible parameter list.
    ''' </summary>
    Public Event AddDHCPFixedLeaseCompleted As AddDHCPFixedLeaseCompletedEventHandler
    
    Public Event DeleteDHCPFixedLeaseCompleted As DeleteDHCPFixedLeaseCompletedEventHandler
    
    Public Event GetDHCPFixedLeasesCompleted As GetDHCPFixedLeasesCompletedEventHandler
    
    Public Event GetVirtualSCDHCPServerCompleted As GetVirtualSCDHCPServerCompletedEventHandler
    
    Public Event GetIPAddressAllocationModeCompleted As GetIPAddressAllocationModeCompletedEventHandler
    
    Public Event UpdateIPAddressAllocationModeCompleted As UpdateIPAddressAllocationModeCompletedEventHandler
    
    Public Event GetDHCPServerCompleted As GetDHCPServerCompletedEventHandler
    
    Public Event UpdateDHCPServerCompleted As UpdateDHCPServerCompletedEventHandler
    
    Public Event UpdateDHCPServerDiscoveryStateCompleted As UpdateDHCPServerDiscoveryStateCompletedEventHandler
    
    Public Event UpdateLogoutHtmlUserOnDiscoverCompleted As UpdateLogoutHtmlUserOnDiscoverCompletedEventHandler
    
    Public Event GetLogoutHtmlUserOnDiscoverCompleted As GetLogoutHtmlUserOnDiscoverCompletedEventHandler
    
    Public Event GetDHCPServerDiscoveryStateCompleted As GetDHCPServerDiscoveryStateCompletedEventHandler
    
    Public Event AddDHCPServerDiscoveryAddressCompleted As AddDHCPServerDiscoveryAddressCompletedEventHandler
    
    Public Event DeleteDHCPServerDiscoveryAddressCompleted As DeleteDHCPServerDiscoveryAddressCompletedEventHandler
    
    Public Event GetDHCPServerDiscoveryAddressCompleted As GetDHCPServerDiscoveryAddressCompletedEventHandler
    
    Public Event GetDHCPRelayCompleted As GetDHCPRelayCompletedEventHandler
    
    Public Event UpdateDHCPRelayCompleted As UpdateDHCPRelayCompletedEventHandler
    
    Public Event GetDHCPRelayRequestListenCompleted As GetDHCPRelayRequestListenCompletedEventHandler
    
    Public Event UpdateDHCPRelayRequestListenCompleted As UpdateDHCPRelayRequestListenCompletedEventHandler
    
    Public Event GetDHCPRelayInternetPortExtensionStateCompleted As GetDHCPRelayInternetPortExtensionStateCompletedEventHandler
    
    Public Event UpdateDHCPRelayInternetPortExtensionStateCompleted As UpdateDHCPRelayInternetPortExtensionStateCompletedEventHandler
    
    ''' <summary>
    ''' Renaming or removing any of these events breaks every caller that subscribes to it by name,
    ''' because each event is part of the class's public surface.
    ''' </summary>
    Public Event AddIPQosProfileCompleted As AddIPQosProfileCompletedEventHandler
    
    Public Event UpdateIPQosProfileCompleted As UpdateIPQosProfileCompletedEventHandler
    
    Public Event UpdateIPQosProfileNameCompleted As UpdateIPQosProfileNameCompletedEventHandler
    
    Public Event GetIPQosProfileCompleted As GetIPQosProfileCompletedEventHandler
    
    Public Event GetIPQosProfileUniqueIdCompleted As GetIPQosProfileUniqueIdCompletedEventHandler
    
    Public Event DeleteIPQosProfileCompleted As DeleteIPQosProfileCompletedEventHandler
    
    Public Event DeleteAllIPQosProfilesCompleted As DeleteAllIPQosProfilesCompletedEventHandler
    
    ''' <summary>
    ''' A handler that throws stops RaiseEvent from calling the handlers added after it for the same
    ''' event.
    ''' </summary>
    Public Event GetIPQosProfileListCompleted As GetIPQosProfileListCompletedEventHandler
    
    Public Event GetVirtualSCListCompleted As GetVirtualSCListCompletedEventHandler
    
    Public Event GetPlaceHolderURLEncodingModeCompleted As GetPlaceHolderURLEncodingModeCompletedEventHandler
    
    Public Event UpdatePlaceHolderURLEncodingModeCompleted As UpdatePlaceHolderURLEncodingModeCompletedEventHandler
    
    Public Event UpdateClientStationSecurityAllowAnyIPCompleted As UpdateClientStationSecurityAllowAnyIPCompletedEventHandler
    
    Public Event GetClientStationSecurityAllowAnyIPCompleted As GetClientStationSecurityAllowAnyIPCompletedEventHandler
    
    Public Event UpdateClientStationSecurityHttpProxyCompleted As UpdateClientStationSecurityHttpProxyCompletedEventHandler
    
    Public Event GetClientStationSecurityHttpProxyCompleted As GetClientStationSecurityHttpProxyCompletedEventHandler
    
    Public Event UpdateClientStationSecuritySmtpProxyCompleted As UpdateClientStationSecuritySmtpProxyCompletedEventHandler
    
    Public Event GetClientStationSecuritySmtpProxyCompleted As GetClientStationSecuritySmtpProxyCompletedEventHandler
    
    Public Event UpdateNOCReplyMessageStateCompleted As UpdateNOCReplyMessageStateCompletedEventHandler
    
    Public Event GetNOCReplyMessageStateCompleted As GetNOCReplyMessageStateCompletedEventHandler
    
    Public Event UpdateVirtualSCMACAuthTimeoutCompleted As UpdateVirtualSCMACAuthTimeoutCompletedEventHandler
    
    Public Event GetVirtualSCMACAuthTimeoutCompleted As GetVirtualSCMACAuthTimeoutCompletedEventHandler
    
    Public Event GetMACAuthTimeoutCompleted As GetMACAuthTimeoutCompletedEventHandler
    
    Public Event UpdateAutomationHTTPServerCompleted As UpdateAutomationHTTPServerCompletedEventHandler
    
    Public Event GetAutomationHTTPServerCompleted As GetAutomationHTTPServerCompletedEventHandler
    
    Public Event UpdateRADIUSCalledStationIdPortCompleted As UpdateRADIUSCalledStationIdPortCompletedEventHandler
    
    ''' <summary>
    ''' A new operation's event follows the same pattern: a Public Event typed by its own delegate,
    ''' which must be declared as well for the class to compile.
    ''' </summary>
    Public Event GetRADIUSCalledStationIdPortCompleted As GetRADIUSCalledStationIdPortCompletedEventHandler
    
End Class
