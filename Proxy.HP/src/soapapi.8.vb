' Declares, on the soapapi SOAP-over-HTTP client, one public event per remote operation, each
' named in the OperationNameCompleted form of the .NET event-based asynchronous pattern. The class
' is Partial, so these events join every other soapapi declaration into one class that inherits
' SoapHttpClientProtocol, which holds the URL, credentials and timeout each request uses. Each
' event is typed by its own delegate, so a handler attached with AddHandler or through a
' WithEvents field must match that delegate's signature exactly. In Visual Basic, RaiseEvent on an
' event with no handlers does nothing, so subscribing is optional. Option Strict Off lets late
' binding and implicit narrowing conversions compile, while Option Explicit On still requires
' every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    Public Event GetLocalConfigCustomPagesURLCompleted As GetLocalConfigCustomPagesURLCompletedEventHandler
    
    ''' <summary>
    ''' Most local-configuration settings from here on have an Update event followed by a Get event,
    ''' so a caller that writes a setting and then reads it back subscribes to two separate events.
    ''' </summary>
    Public Event UpdateLocalConfigRedirectPageURLCompleted As UpdateLocalConfigRedirectPageURLCompletedEventHandler
    
    Public Event GetLocalConfigRedirectPageURLCompleted As GetLocalConfigRedirectPageURLCompletedEventHandler
    
    Public Event UpdateLocalConfigExternalURLsCompleted As UpdateLocalConfigExternalURLsCompletedEventHandler
    
    Public Event UpdateLocalConfigRedirectURLCompleted As UpdateLocalConfigRedirectURLCompletedEventHandler
    
    Public Event GetLocalConfigExternalURLsCompleted As GetLocalConfigExternalURLsCompletedEventHandler
    
    Public Event GetLocalConfigRedirectURLCompleted As GetLocalConfigRedirectURLCompletedEventHandler
    
    Public Event UpdateLocalConfigNOCAuthenticationCertificateURLCompleted As UpdateLocalConfigNOCAuthenticationCertificateURLCompletedEventHandler
    
    Public Event GetLocalConfigNOCAuthenticationCertificateURLCompleted As GetLocalConfigNOCAuthenticationCertificateURLCompletedEventHandler
    
    Public Event UpdateLocalConfigIPASSLoginURLCompleted As UpdateLocalConfigIPASSLoginURLCompletedEventHandler
    
    Public Event GetLocalConfigIPASSLoginURLCompleted As GetLocalConfigIPASSLoginURLCompletedEventHandler
    
    ''' <summary>
    ''' Each event is its own multicast delegate, so a handler attached to the Update event for a
    ''' default-user setting is never invoked through the matching Get event, even though both
    ''' concern the same setting.
    ''' </summary>
    Public Event UpdateLocalConfigDefaultUserBandwidthLevelCompleted As UpdateLocalConfigDefaultUserBandwidthLevelCompletedEventHandler
    
    Public Event GetLocalConfigDefaultUserBandwidthLevelCompleted As GetLocalConfigDefaultUserBandwidthLevelCompletedEventHandler
    
    Public Event UpdateLocalConfigDefaultUserMaxRatesCompleted As UpdateLocalConfigDefaultUserMaxRatesCompletedEventHandler
    
    Public Event GetLocalConfigDefaultUserMaxRatesCompleted As GetLocalConfigDefaultUserMaxRatesCompletedEventHandler
    
    Public Event UpdateLocalConfigDefaultUserUseAccessListCompleted As UpdateLocalConfigDefaultUserUseAccessListCompletedEventHandler
    
    Public Event GetLocalConfigDefaultUserUseAccessListCompleted As GetLocalConfigDefaultUserUseAccessListCompletedEventHandler
    
    Public Event UpdateLocalConfigDefaultUserURLsCompleted As UpdateLocalConfigDefaultUserURLsCompletedEventHandler
    
    Public Event GetLocalConfigDefaultUserURLsCompleted As GetLocalConfigDefaultUserURLsCompletedEventHandler
    
    Public Event UpdateLocalConfigWebServerStatusURLsCompleted As UpdateLocalConfigWebServerStatusURLsCompletedEventHandler
    
    Public Event GetLocalConfigWebServerStatusURLsCompleted As GetLocalConfigWebServerStatusURLsCompletedEventHandler
    
    Public Event UpdateLocalConfigDnatServerStatusURLsCompleted As UpdateLocalConfigDnatServerStatusURLsCompletedEventHandler
    
    Public Event GetLocalConfigDnatServerStatusURLsCompleted As GetLocalConfigDnatServerStatusURLsCompletedEventHandler
    
    Public Event UpdateLocalConfigWispRoamingAccessProcedureCompleted As UpdateLocalConfigWispRoamingAccessProcedureCompletedEventHandler
    
    Public Event GetLocalConfigWispRoamingAccessProcedureCompleted As GetLocalConfigWispRoamingAccessProcedureCompletedEventHandler
    
    Public Event UpdateLocalConfigUHHIHeaderContentCompleted As UpdateLocalConfigUHHIHeaderContentCompletedEventHandler
    
    Public Event GetLocalConfigUHHIHeaderContentCompleted As GetLocalConfigUHHIHeaderContentCompletedEventHandler
    
    ''' <summary>
    ''' Device-wide operations start here: system information, account updates, resets, version,
    ''' port MAC address and country code.
    ''' </summary>
    Public Event GetSystemInfoCompleted As GetSystemInfoCompletedEventHandler
    
    Public Event UpdateAdminAccountCompleted As UpdateAdminAccountCompletedEventHandler
    
    Public Event UpdateOperatorAccountCompleted As UpdateOperatorAccountCompletedEventHandler
    
    ''' <summary>
    ''' Factory reset and configuration reset use distinct delegate types, so one handler method
    ''' cannot be attached to both unless its signature fits each delegate.
    ''' </summary>
    Public Event ExecuteFactoryResetCompleted As ExecuteFactoryResetCompletedEventHandler
    
    Public Event ExecuteConfigurationResetCompleted As ExecuteConfigurationResetCompletedEventHandler
    
    Public Event GetSOAPVersionCompleted As GetSOAPVersionCompletedEventHandler
    
    Public Event GetPortMACAddressCompleted As GetPortMACAddressCompletedEventHandler
    
    Public Event UpdateCountryCodeCompleted As UpdateCountryCodeCompletedEventHandler
    
    Public Event GetCountryCodeCompleted As GetCountryCodeCompletedEventHandler
    
    ''' <summary>
    ''' RADIUS realm events cover add, delete, regex-state update and read; attaching the same
    ''' handler twice with AddHandler registers it twice, so it then runs twice per raise.
    ''' </summary>
    Public Event AddRADIUSAuthenticationRealmCompleted As AddRADIUSAuthenticationRealmCompletedEventHandler
    
    Public Event DeleteRADIUSAuthenticationRealmCompleted As DeleteRADIUSAuthenticationRealmCompletedEventHandler
    
    Public Event UpdateRADIUSAuthenticationRealmRegexStateCompleted As UpdateRADIUSAuthenticationRealmRegexStateCompletedEventHandler
    
    Public Event GetRADIUSAuthenticationRealmCompleted As GetRADIUSAuthenticationRealmCompletedEventHandler
    
    Public Event UpdateManagementInterfaceAccessCompleted As UpdateManagementInterfaceAccessCompletedEventHandler
    
    Public Event GetManagementInterfaceAccessCompleted As GetManagementInterfaceAccessCompletedEventHandler
    
    Public Event AddManagementInterfaceAddressRestrictionCompleted As AddManagementInterfaceAddressRestrictionCompletedEventHandler
    
    Public Event DeleteManagementInterfaceAddressRestrictionCompleted As DeleteManagementInterfaceAddressRestrictionCompletedEventHandler
    
    ''' <summary>
    ''' The delete-all events are separate from the single-item delete events, so code that must
    ''' react to both kinds of removal subscribes to each one.
    ''' </summary>
    Public Event DeleteAllManagementInterfaceAddressRestrictionsCompleted As DeleteAllManagementInterfaceAddressRestrictionsCompletedEventHandler
    
    Public Event GetManagementInterfaceAddressRestrictionCompleted As GetManagementInterfaceAddressRestrictionCompletedEventHandler
    
    Public Event AddManagementInterfaceAuthorizedAccessCompleted As AddManagementInterfaceAuthorizedAccessCompletedEventHandler
    
    Public Event DeleteManagementInterfaceAuthorizedAccessCompleted As DeleteManagementInterfaceAuthorizedAccessCompletedEventHandler
    
    Public Event DeleteAllManagementInterfaceAuthorizedAccessesCompleted As DeleteAllManagementInterfaceAuthorizedAccessesCompletedEventHandler
    
    Public Event GetManagementInterfaceAuthorizedAccessCompleted As GetManagementInterfaceAuthorizedAccessCompletedEventHandler
    
    Public Event UpdateSOAPInterfaceCompleted As UpdateSOAPInterfaceCompletedEventHandler
    
    Public Event GetSOAPInterfaceCompleted As GetSOAPInterfaceCompletedEventHandler
    
    ''' <summary>
    ''' Among these events the SOAP server state has only an Update event, with no Get counterpart.
    ''' </summary>
    Public Event UpdateSOAPServerStateCompleted As UpdateSOAPServerStateCompletedEventHandler
    
    Public Event GetWirelessAssociatedClientCompleted As GetWirelessAssociatedClientCompletedEventHandler
    
    ''' <summary>
    ''' RemoveHandler detaches one matching registration at a time, and removing a handler that was
    ''' never attached is a silent no-op.
    ''' </summary>
    Public Event GetAuthenticatedUsersCompleted As GetAuthenticatedUsersCompletedEventHandler
End Class
