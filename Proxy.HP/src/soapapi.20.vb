Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event UpdateLLDPMEDCapabilitiesStateCompleted As UpdateLLDPMEDCapabilitiesStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateLLDPMEDNetworkPolicyStateCompleted As UpdateLLDPMEDNetworkPolicyStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateLLDPMEDLocationStateCompleted As UpdateLLDPMEDLocationStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateLLDPMEDPoEStateCompleted As UpdateLLDPMEDPoEStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateIGMPProxyCompleted As UpdateIGMPProxyCompletedEventHandler
    
    '''<remarks/>
    Public Event GetIGMPProxyCompleted As GetIGMPProxyCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateUserTrackingSettingsCompleted As UpdateUserTrackingSettingsCompletedEventHandler
    
    '''<remarks/>
    Public Event GetUserTrackingSettingsCompleted As GetUserTrackingSettingsCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortStateCompleted As UpdateSwitchPortStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortNameCompleted As UpdateSwitchPortNameCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortFlowControlCompleted As UpdateSwitchPortFlowControlCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortPowerForwardingCompleted As UpdateSwitchPortPowerForwardingCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortPowerLimitCompleted As UpdateSwitchPortPowerLimitCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortEgressVLANTaggingCompleted As UpdateSwitchPortEgressVLANTaggingCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortQosLookupSchemeCompleted As UpdateSwitchPortQosLookupSchemeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortQosDefaultPriorityCompleted As UpdateSwitchPortQosDefaultPriorityCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortDeviceAuthenticationRADIUSServerCompleted As UpdateSwitchPortDeviceAuthenticationRADIUSServerCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortDynamicVLANAssignmentStateCompleted As UpdateSwitchPortDynamicVLANAssignmentStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortQuarantineVLANCompleted As UpdateSwitchPortQuarantineVLANCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPort8021XStateCompleted As UpdateSwitchPort8021XStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortMACFilterStateCompleted As UpdateSwitchPortMACFilterStateCompletedEventHandler
    
    '''<remarks/>
    Public Event AddSwitchPortMACFilterListCompleted As AddSwitchPortMACFilterListCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteSwitchPortMACFilterListCompleted As DeleteSwitchPortMACFilterListCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllSwitchPortMACFilterListsCompleted As DeleteAllSwitchPortMACFilterListsCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortRADIUSMACAuthenticationStateCompleted As UpdateSwitchPortRADIUSMACAuthenticationStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortUseVSCStateCompleted As UpdateSwitchPortUseVSCStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortVLANModeCompleted As UpdateSwitchPortVLANModeCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortEgressRateLimitingCompleted As UpdateSwitchPortEgressRateLimitingCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortIngressRateLimitingCompleted As UpdateSwitchPortIngressRateLimitingCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSwitchPortIngressRateLimitingTrafficTypeCompleted As UpdateSwitchPortIngressRateLimitingTrafficTypeCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortInheritanceCompleted As ControlledNetworkUpdateSwitchPortInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortInheritanceCompleted As ControlledNetworkGetSwitchPortInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortStateCompleted As ControlledNetworkUpdateSwitchPortStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortStateCompleted As ControlledNetworkGetSwitchPortStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortNameCompleted As ControlledNetworkUpdateSwitchPortNameCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortFlowControlCompleted As ControlledNetworkUpdateSwitchPortFlowControlCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortFlowControlCompleted As ControlledNetworkGetSwitchPortFlowControlCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortPowerForwardingCompleted As ControlledNetworkUpdateSwitchPortPowerForwardingCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortPowerForwardingCompleted As ControlledNetworkGetSwitchPortPowerForwardingCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortPowerLimitCompleted As ControlledNetworkUpdateSwitchPortPowerLimitCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortPowerLimitCompleted As ControlledNetworkGetSwitchPortPowerLimitCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortEgressVLANTaggingCompleted As ControlledNetworkUpdateSwitchPortEgressVLANTaggingCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortEgressVLANTaggingCompleted As ControlledNetworkGetSwitchPortEgressVLANTaggingCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortQosLookupSchemeCompleted As ControlledNetworkUpdateSwitchPortQosLookupSchemeCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortQosLookupSchemeCompleted As ControlledNetworkGetSwitchPortQosLookupSchemeCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortQosDefaultPriorityCompleted As ControlledNetworkUpdateSwitchPortQosDefaultPriorityCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortQosDefaultPriorityCompleted As ControlledNetworkGetSwitchPortQosDefaultPriorityCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerCompleted As ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompleted As ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateCompleted As ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompleted As ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateSwitchPortVLANModeCompleted As ControlledNetworkUpdateSwitchPortVLANModeCompletedEventHandler
    
End Class
