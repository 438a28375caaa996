' Declares the completion events of a SOAP client proxy built on SoapHttpClientProtocol, which
' supplies the URL, credential, timeout and invoke machinery it inherits. Every member declared
' below is an event, one per web service operation, mostly in Update/Get pairs named for one
' setting. Each event has its own delegate type, so a subscriber's handler must match that
' delegate's signature. Visual Basic backs each event with a hidden delegate field that stays
' Nothing until a handler is attached, and raising an event with no handlers does nothing. Option
' Strict Off permits late binding and implicit narrowing conversions, while Option Explicit On
' still requires every variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Update and Get completions for the same setting are separate events with separate delegate
    ''' types, so a caller tracking both the write and a later read of one setting must subscribe
    ''' twice.
    ''' </summary>
    Public Event UpdateMaxConcurrentAuthenticatedStationsCompleted As UpdateMaxConcurrentAuthenticatedStationsCompletedEventHandler
    
    Public Event GetMaxConcurrentAuthenticatedStationsCompleted As GetMaxConcurrentAuthenticatedStationsCompletedEventHandler
    
    Public Event UpdateAccessControllerStateCompleted As UpdateAccessControllerStateCompletedEventHandler
    
    Public Event GetAccessControllerStateCompleted As GetAccessControllerStateCompletedEventHandler
    
    ''' <summary>
    ''' From here through the multicast coding scheme, each radio setting repeats the Update/Get
    ''' pairing; the names are distinct, so a handler attached to one radio event is never called
    ''' for another.
    ''' </summary>
    Public Event UpdateRadioGuardIntervalCompleted As UpdateRadioGuardIntervalCompletedEventHandler
    
    Public Event GetRadioGuardIntervalCompleted As GetRadioGuardIntervalCompletedEventHandler
    
    Public Event UpdateRadioMIMOAntennaModeCompleted As UpdateRadioMIMOAntennaModeCompletedEventHandler
    
    Public Event GetRadioMIMOAntennaModeCompleted As GetRadioMIMOAntennaModeCompletedEventHandler
    
    Public Event UpdateRadioChannelWidthCompleted As UpdateRadioChannelWidthCompletedEventHandler
    
    Public Event GetRadioChannelWidthCompleted As GetRadioChannelWidthCompletedEventHandler
    
    Public Event UpdateRadioChannelExtensionCompleted As UpdateRadioChannelExtensionCompletedEventHandler
    
    Public Event GetRadioChannelExtensionCompleted As GetRadioChannelExtensionCompletedEventHandler
    
    Public Event UpdateRadioMulticastModulationCodingSchemeCompleted As UpdateRadioMulticastModulationCodingSchemeCompletedEventHandler
    
    Public Event GetRadioMulticastModulationCodingSchemeCompleted As GetRadioMulticastModulationCodingSchemeCompletedEventHandler
    
    ''' <summary>
    ''' Device discovery interfaces break the pairing: the Add, Delete and DeleteAll completions and
    ''' the list read are four separate events, with no Update event for the interface list.
    ''' </summary>
    Public Event AddDeviceDiscoveryInterfaceCompleted As AddDeviceDiscoveryInterfaceCompletedEventHandler
    
    Public Event DeleteDeviceDiscoveryInterfaceCompleted As DeleteDeviceDiscoveryInterfaceCompletedEventHandler
    
    Public Event DeleteAllDeviceDiscoveryInterfacesCompleted As DeleteAllDeviceDiscoveryInterfacesCompletedEventHandler
    
    Public Event GetDeviceDiscoveryInterfaceListCompleted As GetDeviceDiscoveryInterfaceListCompletedEventHandler
    
    Public Event UpdateDeviceDiscoveryPriorityCompleted As UpdateDeviceDiscoveryPriorityCompletedEventHandler
    
    Public Event GetDeviceDiscoveryPriorityCompleted As GetDeviceDiscoveryPriorityCompletedEventHandler
    
    Public Event UpdateMobilityControllerDiscoveryCompleted As UpdateMobilityControllerDiscoveryCompletedEventHandler
    
    Public Event GetMobilityControllerDiscoveryCompleted As GetMobilityControllerDiscoveryCompletedEventHandler
    
    ''' <summary>
    ''' RF identification keeps the plain Update/Get pairing, so it follows the same subscription
    ''' rule as the radio settings above.
    ''' </summary>
    Public Event UpdateRFIdentificationCompleted As UpdateRFIdentificationCompletedEventHandler
    
    Public Event GetRFIdentificationCompleted As GetRFIdentificationCompletedEventHandler
    
    Public Event UpdatePublicIPSubnetStateCompleted As UpdatePublicIPSubnetStateCompletedEventHandler
    
    Public Event GetPublicIPSubnetStateCompleted As GetPublicIPSubnetStateCompletedEventHandler
    
    Public Event UpdateRememberAndAutoReauthenticateStateCompleted As UpdateRememberAndAutoReauthenticateStateCompletedEventHandler
    
    Public Event GetRememberAndAutoReauthenticateStateCompleted As GetRememberAndAutoReauthenticateStateCompletedEventHandler
    
    ''' <summary>
    ''' The general payment setting and the two provider-specific settings each have their own pair,
    ''' so a handler on the general pair is not notified when a provider-specific update completes.
    ''' </summary>
    Public Event UpdatePaymentServiceCompleted As UpdatePaymentServiceCompletedEventHandler
    
    Public Event GetPaymentServiceCompleted As GetPaymentServiceCompletedEventHandler
    
    Public Event UpdateAuthorizeNetPaymentServiceCompleted As UpdateAuthorizeNetPaymentServiceCompletedEventHandler
    
    Public Event GetAuthorizeNetPaymentServiceCompleted As GetAuthorizeNetPaymentServiceCompletedEventHandler
    
    Public Event UpdateWorldPayPaymentServiceCompleted As UpdateWorldPayPaymentServiceCompletedEventHandler
    
    Public Event GetWorldPayPaymentServiceCompleted As GetWorldPayPaymentServiceCompletedEventHandler
    
    Public Event UpdateControlledAPAuthenticationCompleted As UpdateControlledAPAuthenticationCompletedEventHandler
    
    Public Event GetControlledAPAuthenticationCompleted As GetControlledAPAuthenticationCompletedEventHandler
    
    ''' <summary>
    ''' Execute is the only controlled AP authentication event without a Get counterpart, and it
    ''' sits between that Update/Get pair and the list events.
    ''' </summary>
    Public Event ExecuteControlledAPAuthenticationCompleted As ExecuteControlledAPAuthenticationCompletedEventHandler
    
    ''' <summary>
    ''' The file, local and RADIUS authentication lists each get an Update/Get pair with distinct
    ''' delegates, so reacting to all three needs three AddHandler calls, each with a method
    ''' compatible with its delegate.
    ''' </summary>
    Public Event UpdateControlledAPFileAuthenticationListCompleted As UpdateControlledAPFileAuthenticationListCompletedEventHandler
    
    Public Event GetControlledAPFileAuthenticationListCompleted As GetControlledAPFileAuthenticationListCompletedEventHandler
    
    Public Event UpdateControlledAPLocalAuthenticationListCompleted As UpdateControlledAPLocalAuthenticationListCompletedEventHandler
    
    Public Event GetControlledAPLocalAuthenticationListCompleted As GetControlledAPLocalAuthenticationListCompletedEventHandler
    
    Public Event UpdateControlledAPRADIUSAuthenticationListCompleted As UpdateControlledAPRADIUSAuthenticationListCompletedEventHandler
    
    Public Event GetControlledAPRADIUSAuthenticationListCompleted As GetControlledAPRADIUSAuthenticationListCompletedEventHandler
    
    ''' <summary>
    ''' Provisioning, limit and client data tunnel settings for controlled APs continue the
    ''' Update/Get pattern, each pair a separate subscription.
    ''' </summary>
    Public Event UpdateControlledAPProvisioningCompleted As UpdateControlledAPProvisioningCompletedEventHandler
    
    Public Event GetControlledAPProvisioningCompleted As GetControlledAPProvisioningCompletedEventHandler
    
    Public Event UpdateControlledAPLimitCompleted As UpdateControlledAPLimitCompletedEventHandler
    
    Public Event GetControlledAPLimitCompleted As GetControlledAPLimitCompletedEventHandler
    
    Public Event UpdateControlledAPClientDataTunnelCompleted As UpdateControlledAPClientDataTunnelCompletedEventHandler
    
    Public Event GetControlledAPClientDataTunnelCompleted As GetControlledAPClientDataTunnelCompletedEventHandler
    
    ''' <summary>
    ''' The ads presentation and redirect-to-ads-frame settings are independent pairs, so a handler
    ''' for one does not observe completions of the other.
    ''' </summary>
    Public Event UpdateAdsPresentationCompleted As UpdateAdsPresentationCompletedEventHandler
    
    Public Event GetAdsPresentationCompleted As GetAdsPresentationCompletedEventHandler
    
    Public Event UpdateRedirectToAdsFrameCompleted As UpdateRedirectToAdsFrameCompletedEventHandler
    
    Public Event GetRedirectToAdsFrameCompleted As GetRedirectToAdsFrameCompletedEventHandler
    
    Public Event UpdateUserReauthenticationOnLocationChangeStateCompleted As UpdateUserReauthenticationOnLocationChangeStateCompletedEventHandler
    
    Public Event GetUserReauthenticationOnLocationChangeStateCompleted As GetUserReauthenticationOnLocationChangeStateCompletedEventHandler
    
    ''' <summary>
    ''' Every event here can be handled either through AddHandler with a delegate of its type or by
    ''' declaring the proxy WithEvents and using a Handles clause.
    ''' </summary>
    Public Event UpdateBSSIDAllocationMethodCompleted As UpdateBSSIDAllocationMethodCompletedEventHandler
    
End Class
