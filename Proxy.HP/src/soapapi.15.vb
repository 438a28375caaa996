Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningInterfaceInheritanceCompleted As ControlledNetworkUpdateProvisioningInterfaceInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningInterfaceInheritanceCompleted As ControlledNetworkGetProvisioningInterfaceInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningIEEE8021XCompleted As ControlledNetworkUpdateProvisioningIEEE8021XCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningIEEE8021XCompleted As ControlledNetworkGetProvisioningIEEE8021XCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningDiscoveryStateCompleted As ControlledNetworkUpdateProvisioningDiscoveryStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningDiscoveryStateCompleted As ControlledNetworkGetProvisioningDiscoveryStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningServiceDNSStateCompleted As ControlledNetworkUpdateProvisioningServiceDNSStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningServiceDNSStateCompleted As ControlledNetworkGetProvisioningServiceDNSStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningServiceIPStateCompleted As ControlledNetworkUpdateProvisioningServiceIPStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningServiceIPStateCompleted As ControlledNetworkGetProvisioningServiceIPStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningDomainNameCompleted As ControlledNetworkUpdateProvisioningDomainNameCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningDomainNameCompleted As ControlledNetworkGetProvisioningDomainNameCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkAddProvisioningServiceDNSNameCompleted As ControlledNetworkAddProvisioningServiceDNSNameCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteProvisioningServiceDNSNameCompleted As ControlledNetworkDeleteProvisioningServiceDNSNameCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteAllProvisioningServiceDNSNamesCompleted As ControlledNetworkDeleteAllProvisioningServiceDNSNamesCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningServiceDNSNameCompleted As ControlledNetworkGetProvisioningServiceDNSNameCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkAddProvisioningServiceIPAddressCompleted As ControlledNetworkAddProvisioningServiceIPAddressCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteProvisioningServiceIPAddressCompleted As ControlledNetworkDeleteProvisioningServiceIPAddressCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteAllProvisioningServiceIPAddressesCompleted As ControlledNetworkDeleteAllProvisioningServiceIPAddressesCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningServiceIPAddressCompleted As ControlledNetworkGetProvisioningServiceIPAddressCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningServiceDNSServersCompleted As ControlledNetworkUpdateProvisioningServiceDNSServersCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningServiceDNSServersCompleted As ControlledNetworkGetProvisioningServiceDNSServersCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateProvisioningDiscoveryInheritanceCompleted As ControlledNetworkUpdateProvisioningDiscoveryInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetProvisioningDiscoveryInheritanceCompleted As ControlledNetworkGetProvisioningDiscoveryInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateServiceAvailabilityCompleted As ControlledNetworkUpdateServiceAvailabilityCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetServiceAvailabilityCompleted As ControlledNetworkGetServiceAvailabilityCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortServiceAvailabilityCompleted As ControlledNetworkUpdateSwitchPortServiceAvailabilityCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortServiceAvailabilityCompleted As ControlledNetworkGetSwitchPortServiceAvailabilityCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateServiceAvailabilityInheritanceCompleted As ControlledNetworkUpdateServiceAvailabilityInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetServiceAvailabilityInheritanceCompleted As ControlledNetworkGetServiceAvailabilityInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioChannelAndModeCompleted As ControlledNetworkUpdateRadioChannelAndModeCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioChannelAndModeCompleted As ControlledNetworkGetRadioChannelAndModeCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioAutoChannelIntervalCompleted As ControlledNetworkUpdateRadioAutoChannelIntervalCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioAutoChannelIntervalCompleted As ControlledNetworkGetRadioAutoChannelIntervalCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioAutoChannelTimeOfDayCompleted As ControlledNetworkUpdateRadioAutoChannelTimeOfDayCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioAutoChannelTimeOfDayCompleted As ControlledNetworkGetRadioAutoChannelTimeOfDayCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkAddRadioDisabledChannelCompleted As ControlledNetworkAddRadioDisabledChannelCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteRadioDisabledChannelCompleted As ControlledNetworkDeleteRadioDisabledChannelCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteAllRadioDisabledChannelsCompleted As ControlledNetworkDeleteAllRadioDisabledChannelsCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioDisabledChannelListCompleted As ControlledNetworkGetRadioDisabledChannelListCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioAckDistanceCompleted As ControlledNetworkUpdateRadioAckDistanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioAckDistanceCompleted As ControlledNetworkGetRadioAckDistanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioPowerControlCompleted As ControlledNetworkUpdateRadioPowerControlCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioPowerControlCompleted As ControlledNetworkGetRadioPowerControlCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioRTSThresholdCompleted As ControlledNetworkUpdateRadioRTSThresholdCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioRTSThresholdCompleted As ControlledNetworkGetRadioRTSThresholdCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioMultiCastTxRateCompleted As ControlledNetworkUpdateRadioMultiCastTxRateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetRadioMultiCastTxRateCompleted As ControlledNetworkGetRadioMultiCastTxRateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateRadioAntennaSelectionCompleted As ControlledNetworkUpdateRadioAntennaSelectionCompletedEventHandler
End Class
