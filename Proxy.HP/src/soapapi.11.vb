Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each event here is the completion notice for the asynchronous call of the same name. It
    ''' is declared with its own named delegate type, so a handler must fit that delegate.
    ''' Renaming an event breaks every Handles clause and AddHandler call that refers to it.
    ''' </summary>
    Public Event AddPersistentGREIPRouteCompleted As AddPersistentGREIPRouteCompletedEventHandler
    
    ''' <summary>
    ''' Attaching the same handler to this event twice makes it run twice for each completion, and
    ''' one RemoveHandler call detaches only one of those two copies.
    ''' </summary>
    Public Event DeletePersistentGREIPRouteCompleted As DeletePersistentGREIPRouteCompletedEventHandler
    
    ''' <summary>
    ''' This event is separate from the single-route delete event above it. A handler attached
    ''' to one is never called for the other.
    ''' </summary>
    Public Event DeleteAllPersistentGREIPRoutesCompleted As DeleteAllPersistentGREIPRoutesCompletedEventHandler
    
    Public Event UpdateSecurityAuthCompleted As UpdateSecurityAuthCompletedEventHandler
    
    ''' <summary>
    ''' Handlers attached to this event run in the order they were added, because a Visual Basic
    ''' event keeps all of its handlers in one multicast delegate.
    ''' </summary>
    Public Event GetSecurityAuthCompleted As GetSecurityAuthCompletedEventHandler
    
    Public Event UpdateAccessControllerSecretCompleted As UpdateAccessControllerSecretCompletedEventHandler
    
    ''' <summary>
    ''' If a handler of this event throws, the exception leaves through the code that raised the
    ''' event, and handlers attached after it do not run for that completion.
    ''' </summary>
    Public Event GetAccessControllerSecretCompleted As GetAccessControllerSecretCompletedEventHandler
    
    Public Event UpdateAccessControllerPortsCompleted As UpdateAccessControllerPortsCompletedEventHandler
    
    Public Event GetAccessControllerPortsCompleted As GetAccessControllerPortsCompletedEventHandler
    
    Public Event UpdateAccessControllerSecureLoginCompleted As UpdateAccessControllerSecureLoginCompletedEventHandler
    
    ''' <summary>
    ''' Raising this event with no handler attached does nothing, because RaiseEvent in Visual Basic
    ''' skips an empty handler list, so callers need not attach a handler to every event.
    ''' </summary>
    Public Event GetAccessControllerSecureLoginCompleted As GetAccessControllerSecureLoginCompletedEventHandler
    
    Public Event UpdateAccessControllerSSLv2LoginCompleted As UpdateAccessControllerSSLv2LoginCompletedEventHandler
    
    Public Event GetAccessControllerSSLv2LoginCompleted As GetAccessControllerSSLv2LoginCompletedEventHandler
    
    Public Event UpdatePublicAccessWebSiteOptionsCompleted As UpdatePublicAccessWebSiteOptionsCompletedEventHandler
    
    ''' <summary>
    ''' Visual Basic lets only code inside soapapi raise these events. A class derived from soapapi
    ''' can handle them but cannot raise them, so any new completion path must raise its event from
    ''' within this class.
    ''' </summary>
    Public Event GetPublicAccessWebSiteOptionsCompleted As GetPublicAccessWebSiteOptionsCompletedEventHandler
    
    Public Event UpdateLocationConfigurationCompleted As UpdateLocationConfigurationCompletedEventHandler
    
    Public Event GetLocationConfigurationCompleted As GetLocationConfigurationCompletedEventHandler
    
    Public Event UpdateWISPRoamingConfigurationCompleted As UpdateWISPRoamingConfigurationCompletedEventHandler
    
    Public Event GetWISPRoamingConfigurationCompleted As GetWISPRoamingConfigurationCompletedEventHandler
    
    Public Event UpdateSecuritySensorCompleted As UpdateSecuritySensorCompletedEventHandler
    
    Public Event GetSecuritySensorCompleted As GetSecuritySensorCompletedEventHandler
    
    Public Event UpdateAccessControllerAddressCompleted As UpdateAccessControllerAddressCompletedEventHandler
    
    Public Event GetAccessControllerAddressCompleted As GetAccessControllerAddressCompletedEventHandler
    
    ''' <summary>
    ''' Unlike most configuration events around it, status has only a Get event and no Update
    ''' partner, so there is no update completion to listen for.
    ''' </summary>
    Public Event GetAccessControllerStatusCompleted As GetAccessControllerStatusCompletedEventHandler
    
    Public Event UpdateClientStationSecurityCompleted As UpdateClientStationSecurityCompletedEventHandler
    
    Public Event GetClientStationSecurityCompleted As GetClientStationSecurityCompletedEventHandler
    
    ''' <summary>
    ''' Execute-prefixed events, such as this one and the jack-swap and restart events below, name
    ''' actions rather than settings, and none of them has a Get or Update partner in this list.
    ''' </summary>
    Public Event ExecuteForceSecurityAuthCompleted As ExecuteForceSecurityAuthCompletedEventHandler
    
    Public Event GetLastAuthenticatedTimeCompleted As GetLastAuthenticatedTimeCompletedEventHandler
    
    Public Event AddNATStaticMappingCompleted As AddNATStaticMappingCompletedEventHandler
    
    Public Event DeleteNATStaticMappingCompleted As DeleteNATStaticMappingCompletedEventHandler
    
    ''' <summary>
    ''' The delete-all completion is a separate event from the single-mapping delete above. A
    ''' handler on one is not called for the other.
    ''' </summary>
    Public Event DeleteAllNATStaticMappingsCompleted As DeleteAllNATStaticMappingsCompletedEventHandler
    
    Public Event GetNATStaticMappingListCompleted As GetNATStaticMappingListCompletedEventHandler
    
    ''' <summary>
    ''' This event and GetNATStaticMappingListCompleted differ only by the List suffix. A handler
    ''' meant for the whole list that is attached here will not run when the list call completes.
    ''' </summary>
    Public Event GetNATStaticMappingCompleted As GetNATStaticMappingCompletedEventHandler
    
    Public Event UpdateFirewallModeCompleted As UpdateFirewallModeCompletedEventHandler
    
    Public Event GetFirewallModeCompleted As GetFirewallModeCompletedEventHandler
    
    Public Event UpdateWirelessNeighborhoodScanModeCompleted As UpdateWirelessNeighborhoodScanModeCompletedEventHandler
    
    Public Event GetWirelessNeighborhoodScanModeCompleted As GetWirelessNeighborhoodScanModeCompletedEventHandler
    
    ''' <summary>
    ''' Here the Get event is declared before its Update partner, the reverse of the other pairs.
    ''' The order of declaration has no effect on when events are raised or on the order in which
    ''' handlers run.
    ''' </summary>
    Public Event GetWirelessNeighborhoodAuthorizedAPListURLCompleted As GetWirelessNeighborhoodAuthorizedAPListURLCompletedEventHandler
    
    Public Event UpdateWirelessNeighborhoodAuthorizedAPListURLCompleted As UpdateWirelessNeighborhoodAuthorizedAPListURLCompletedEventHandler
    
    Public Event ExecuteSwapLanInternetJacksCompleted As ExecuteSwapLanInternetJacksCompletedEventHandler
    
    Public Event UpdateScheduledFirmwareUpdateCompleted As UpdateScheduledFirmwareUpdateCompletedEventHandler
    
    Public Event GetScheduledFirmwareUpdateCompleted As GetScheduledFirmwareUpdateCompletedEventHandler
    
    Public Event ExecuteSystemRestartCompleted As ExecuteSystemRestartCompletedEventHandler
    
    Public Event UpdateNetworkTraceSettingsCompleted As UpdateNetworkTraceSettingsCompletedEventHandler
    
    Public Event GetNetworkTraceSettingsCompleted As GetNetworkTraceSettingsCompletedEventHandler
    
    ''' <summary>
    ''' A method can name this event in a Handles clause only if the soapapi instance is held in a
    ''' WithEvents variable. Otherwise the handler must be attached with AddHandler and later
    ''' removed with RemoveHandler.
    ''' </summary>
    Public Event GetDHCPLeasesStatusCompleted As GetDHCPLeasesStatusCompletedEventHandler
    
    Public Event GetWirelessPortsStatusCompleted As GetWirelessPortsStatusCompletedEventHandler
    
    ''' <summary>
    ''' The ControlledNetwork-prefixed events are distinct from the unprefixed events of similar
    ''' name. A handler must be attached to the exact event whose call was started, or it will
    ''' not run.
    ''' </summary>
    Public Event ControlledNetworkGetWirelessPortsStatusCompleted As ControlledNetworkGetWirelessPortsStatusCompletedEventHandler
    
    Public Event GetWirelessAssociatedClientStatusCompleted As GetWirelessAssociatedClientStatusCompletedEventHandler
    
    Public Event ControlledNetworkGetWirelessAssociatedClientStatusCompleted As ControlledNetworkGetWirelessAssociatedClientStatusCompletedEventHandler
    
    Public Event GetWirelessAssociatedClientDataRatesCompleted As GetWirelessAssociatedClientDataRatesCompletedEventHandler
    
    Public Event ControlledNetworkGetWirelessAssociatedClientDataRatesCompleted As ControlledNetworkGetWirelessAssociatedClientDataRatesCompletedEventHandler
    
    Public Event GetInterfaceStatusCompleted As GetInterfaceStatusCompletedEventHandler
    
    Public Event ControlledNetworkGetInterfaceStatusCompleted As ControlledNetworkGetInterfaceStatusCompletedEventHandler
    
    ''' <summary>
    ''' BSSID completions have only this ControlledNetwork-prefixed event and no unprefixed partner,
    ''' so a handler for BSSID results must be attached here.
    ''' </summary>
    Public Event ControlledNetworkGetWirelessBSSIDCompleted As ControlledNetworkGetWirelessBSSIDCompletedEventHandler
    
    Public Event GetWirelessNeighborhoodStatusCompleted As GetWirelessNeighborhoodStatusCompletedEventHandler
    
    ''' <summary>
    ''' Rogue AP status, like neighborhood status above it, has no ControlledNetwork-prefixed
    ''' counterpart in this list, unlike the port, client, data-rate and interface status events.
    ''' </summary>
    Public Event GetWirelessRogueAPStatusCompleted As GetWirelessRogueAPStatusCompletedEventHandler
    
End Class
