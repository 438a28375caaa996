' Declares the completion events of a SOAP web service client proxy built on
' SoapHttpClientProtocol: one public event per remote operation, each typed by its own delegate.
' Callers subscribe with AddHandler, or with a WithEvents field and a Handles clause. A Visual
' Basic event declared with a delegate type keeps its subscribers in a hidden delegate field, and
' raising it when no handler is attached does nothing. Option Strict Off permits late binding and
' implicit narrowing conversions in this file, while Option Explicit On still requires every
' variable to be declared.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Each event is typed by a delegate named after it, so a handler must match that delegate's
    ''' signature exactly, and changing an event's delegate type breaks every handler already
    ''' written against it.
    ''' </summary>
    Public Event UpdateNOCAuthenticationModeCompleted As UpdateNOCAuthenticationModeCompletedEventHandler
    
    Public Event GetNOCAuthenticationModeCompleted As GetNOCAuthenticationModeCompletedEventHandler
    
    ''' <summary>
    ''' The Update and Get events for one setting are separate events, so code that needs to know
    ''' when both a write and the following read have finished must attach a handler to each.
    ''' </summary>
    Public Event UpdateCoordinatedModeConfigRevisionCompleted As UpdateCoordinatedModeConfigRevisionCompletedEventHandler
    
    Public Event GetCoordinatedModeConfigRevisionCompleted As GetCoordinatedModeConfigRevisionCompletedEventHandler
    
    Public Event GetControlledOperationalModeStateCompleted As GetControlledOperationalModeStateCompletedEventHandler
    
    Public Event ExecuteApplyRadioConfigurationCompleted As ExecuteApplyRadioConfigurationCompletedEventHandler
    
    Public Event ExecuteSwitchOperationalModeCompleted As ExecuteSwitchOperationalModeCompletedEventHandler
    
    Public Event UpdateVirtualSCL2FastAuthenticationCompleted As UpdateVirtualSCL2FastAuthenticationCompletedEventHandler
    
    Public Event UpdateVirtualSCL3MobilityStateCompleted As UpdateVirtualSCL3MobilityStateCompletedEventHandler
    
    Public Event UpdateVirtualSCL3MobilityCompleted As UpdateVirtualSCL3MobilityCompletedEventHandler
    
    Public Event GetVirtualSCL2FastAuthenticationCompleted As GetVirtualSCL2FastAuthenticationCompletedEventHandler
    
    Public Event GetVirtualSCL3MobilityStateCompleted As GetVirtualSCL3MobilityStateCompletedEventHandler
    
    Public Event GetVirtualSCL3MobilityCompleted As GetVirtualSCL3MobilityCompletedEventHandler
    
    Public Event UpdateRadioChannelAndModeCompleted As UpdateRadioChannelAndModeCompletedEventHandler
    
    Public Event GetRadioChannelAndModeCompleted As GetRadioChannelAndModeCompletedEventHandler
    
    Public Event UpdateVirtualSCRadioAssignationCompleted As UpdateVirtualSCRadioAssignationCompletedEventHandler
    
    Public Event GetVirtualSCRadioAssignationCompleted As GetVirtualSCRadioAssignationCompletedEventHandler
    
    ''' <summary>
    ''' The Begin and End provisioning configuration events are independent declarations that impose
    ''' no ordering between them, so any sequencing of the two must be kept by the code that
    ''' subscribes to them.
    ''' </summary>
    Public Event ExecuteBeginProvisioningConfigurationCompleted As ExecuteBeginProvisioningConfigurationCompletedEventHandler
    
    Public Event ExecuteEndProvisioningConfigurationCompleted As ExecuteEndProvisioningConfigurationCompletedEventHandler
    
    Public Event UpdateProvisioningDiscoveryStateCompleted As UpdateProvisioningDiscoveryStateCompletedEventHandler
    
    Public Event GetProvisioningDiscoveryStateCompleted As GetProvisioningDiscoveryStateCompletedEventHandler
    
    Public Event UpdateProvisioningInterfaceCompleted As UpdateProvisioningInterfaceCompletedEventHandler
    
    ''' <summary>
    ''' A handler added to one event never receives another event's notifications, even when the
    ''' names are close, as with the Add and Update provisioning interface events.
    ''' </summary>
    Public Event AddProvisioningInterfaceConnectivityModeCompleted As AddProvisioningInterfaceConnectivityModeCompletedEventHandler
    
    Public Event GetProvisioningInterfaceCompleted As GetProvisioningInterfaceCompletedEventHandler
    
    Public Event UpdateProvisioningInterfaceStaticIPCompleted As UpdateProvisioningInterfaceStaticIPCompletedEventHandler
    
    Public Event GetProvisioningInterfaceStaticIPCompleted As GetProvisioningInterfaceStaticIPCompletedEventHandler
    
    Public Event UpdateProvisioningDWDSCompleted As UpdateProvisioningDWDSCompletedEventHandler
    
    Public Event UpdateProvisioningCountryCodeCompleted As UpdateProvisioningCountryCodeCompletedEventHandler
    
    Public Event UpdateProvisioningDNSDomainCompleted As UpdateProvisioningDNSDomainCompletedEventHandler
    
    Public Event GetProvisioningDNSDomainCompleted As GetProvisioningDNSDomainCompletedEventHandler
    
    Public Event AddProvisioningDNSServerCompleted As AddProvisioningDNSServerCompletedEventHandler
    
    Public Event DeleteAllProvisioningDNSServersCompleted As DeleteAllProvisioningDNSServersCompletedEventHandler
    
    Public Event UpdateProvisioningServiceIPStateCompleted As UpdateProvisioningServiceIPStateCompletedEventHandler
    
    Public Event GetProvisioningServiceIPStateCompleted As GetProvisioningServiceIPStateCompletedEventHandler
    
    Public Event AddProvisioningServiceIPAddressCompleted As AddProvisioningServiceIPAddressCompletedEventHandler
    
    Public Event DeleteAllProvisioningServiceIPAddressesCompleted As DeleteAllProvisioningServiceIPAddressesCompletedEventHandler
    
    Public Event UpdateProvisioningServiceDNSNameStateCompleted As UpdateProvisioningServiceDNSNameStateCompletedEventHandler
    
    Public Event GetProvisioningServiceDNSNameStateCompleted As GetProvisioningServiceDNSNameStateCompletedEventHandler
    
    Public Event AddProvisioningServiceDNSCompleted As AddProvisioningServiceDNSCompletedEventHandler
    
    Public Event DeleteAllProvisioningServiceDNSCompleted As DeleteAllProvisioningServiceDNSCompletedEventHandler
    
    ''' <summary>
    ''' This event is distinct from ExecuteSwitchOperationalModeCompleted, so a handler attached
    ''' only to that one is not invoked here.
    ''' </summary>
    Public Event ExecuteSwitchOperationalModeKeepProvisioningCompleted As ExecuteSwitchOperationalModeKeepProvisioningCompletedEventHandler
    
    Public Event UpdateProvisioningIEEE8021XCompleted As UpdateProvisioningIEEE8021XCompletedEventHandler
    
    Public Event GetProvisioningIEEE8021XCompleted As GetProvisioningIEEE8021XCompletedEventHandler
    
    Public Event UpdateServiceAvailabilityCompleted As UpdateServiceAvailabilityCompletedEventHandler
    
    Public Event GetServiceAvailabilityCompleted As GetServiceAvailabilityCompletedEventHandler
    
    Public Event ExecuteStartSSHDebugSessionCompleted As ExecuteStartSSHDebugSessionCompletedEventHandler
    
    Public Event AddL3MobilitySubnetCompleted As AddL3MobilitySubnetCompletedEventHandler
    
    Public Event DeleteL3MobilitySubnetCompleted As DeleteL3MobilitySubnetCompletedEventHandler
    
    ''' <summary>
    ''' Every event is public, so any code holding a soapapi reference can subscribe, and the proxy
    ''' keeps each handler's target object reachable for as long as the proxy itself lives unless
    ''' the handler is removed with RemoveHandler.
    ''' </summary>
    Public Event ControlledNetworkAddGroupCompleted As ControlledNetworkAddGroupCompletedEventHandler
    
    Public Event ControlledNetworkDeleteGroupCompleted As ControlledNetworkDeleteGroupCompletedEventHandler
    
    Public Event ControlledNetworkDeleteAllGroupsCompleted As ControlledNetworkDeleteAllGroupsCompletedEventHandler
    
    Public Event ControlledNetworkUpdateGroupCompleted As ControlledNetworkUpdateGroupCompletedEventHandler
    
    Public Event ControlledNetworkGetGroupListCompleted As ControlledNetworkGetGroupListCompletedEventHandler
    
    Public Event ControlledNetworkAddAPCompleted As ControlledNetworkAddAPCompletedEventHandler
    
    Public Event ControlledNetworkDeleteAPCompleted As ControlledNetworkDeleteAPCompletedEventHandler
    
    ''' <summary>
    ''' An event added to this list compiles only if its delegate type exists and is accessible from
    ''' this class.
    ''' </summary>
    Public Event ControlledNetworkDeleteAllAPsCompleted As ControlledNetworkDeleteAllAPsCompletedEventHandler
    
End Class
