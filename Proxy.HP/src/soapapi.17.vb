Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    '''<remarks/>
    Public Event ControlledNetworkDeleteAllNetworkAssignationsCompleted As ControlledNetworkDeleteAllNetworkAssignationsCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetNetworkAssignationListCompleted As ControlledNetworkGetNetworkAssignationListCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateNetworkAssignationListInheritanceCompleted As ControlledNetworkUpdateNetworkAssignationListInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetNetworkAssignationListInheritanceCompleted As ControlledNetworkGetNetworkAssignationListInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateBridgeSpanningTreeProtocolCompleted As ControlledNetworkUpdateBridgeSpanningTreeProtocolCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetBridgeSpanningTreeProtocolCompleted As ControlledNetworkGetBridgeSpanningTreeProtocolCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolCompleted As ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetVLANBridgeSpanningTreeProtocolCompleted As ControlledNetworkGetVLANBridgeSpanningTreeProtocolCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceCompleted As ControlledNetworkUpdateBridgeSpanningTreeProtocolInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompleted As ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceCompleted As ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceCompleted As ControlledNetworkGetVLANBridgeSpanningTreeProtocolInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateCompleted As ControlledNetworkUpdateWirelessIGMPSnoopingHelpersStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetWirelessIGMPSnoopingHelpersStateCompleted As ControlledNetworkGetWirelessIGMPSnoopingHelpersStateCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceCompleted As ControlledNetworkUpdateWirelessIGMPSnoopingHelpersInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompleted As ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkExecuteResetRadioCountersCompleted As ControlledNetworkExecuteResetRadioCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkExecuteResetVirtualSCWirelessCountersCompleted As ControlledNetworkExecuteResetVirtualSCWirelessCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkExecuteResetWirelessAssociatedClientCountersCompleted As ControlledNetworkExecuteResetWirelessAssociatedClientCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersCompleted As ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteResetRadioCountersCompleted As ExecuteResetRadioCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteResetWirelessAssociatedClientCountersCompleted As ExecuteResetWirelessAssociatedClientCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteResetWirelessAssociatedClientRateCountersCompleted As ExecuteResetWirelessAssociatedClientRateCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteWirelessDisassociateClientCompleted As ExecuteWirelessDisassociateClientCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteControlledWirelessDisassociateClientCompleted As ExecuteControlledWirelessDisassociateClientCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteResetVirtualSCWirelessCountersCompleted As ExecuteResetVirtualSCWirelessCountersCompletedEventHandler
    
    '''<remarks/>
    Public Event AddVirtualSCIPQosProfileCompleted As AddVirtualSCIPQosProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCIPQosProfilesCompleted As GetVirtualSCIPQosProfilesCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteVirtualSCIPQosProfileCompleted As DeleteVirtualSCIPQosProfileCompletedEventHandler
    
    '''<remarks/>
    Public Event DeleteAllVirtualSCIPQosProfilesCompleted As DeleteAllVirtualSCIPQosProfilesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCForceDataTunnelingStateCompleted As UpdateVirtualSCForceDataTunnelingStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCForceDataTunnelingStateCompleted As GetVirtualSCForceDataTunnelingStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRadioSpectralinkViewStateCompleted As UpdateRadioSpectralinkViewStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRadioSpectralinkViewStateCompleted As GetRadioSpectralinkViewStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateRadioStationDetectionStateCompleted As UpdateRadioStationDetectionStateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetRadioStationDetectionStateCompleted As GetRadioStationDetectionStateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCDisplay8021xSessionPageCompleted As UpdateVirtualSCDisplay8021xSessionPageCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCDisplay8021xSessionPageCompleted As GetVirtualSCDisplay8021xSessionPageCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateSensorCompleted As UpdateSensorCompletedEventHandler
    
    '''<remarks/>
    Public Event GetSensorCompleted As GetSensorCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteUpdateServicesCompleted As ExecuteUpdateServicesCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCMACBasedCalledStationIdContentCompleted As UpdateVirtualSCMACBasedCalledStationIdContentCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCMACBasedCalledStationIdContentCompleted As GetVirtualSCMACBasedCalledStationIdContentCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSC8021XCalledStationIdContentCompleted As UpdateVirtualSC8021XCalledStationIdContentCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSC8021XCalledStationIdContentCompleted As GetVirtualSC8021XCalledStationIdContentCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteNOCLoginRequestCompleted As ExecuteNOCLoginRequestCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteNOCLogoutCompleted As ExecuteNOCLogoutCompletedEventHandler
    
    '''<remarks/>
    Public Event ExecuteNOCReauthenticationCompleted As ExecuteNOCReauthenticationCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCPhyDataRateCompleted As UpdateVirtualSCPhyDataRateCompletedEventHandler
    
    '''<remarks/>
    Public Event GetVirtualSCPhyDataRateCompleted As GetVirtualSCPhyDataRateCompletedEventHandler
    
    '''<remarks/>
    Public Event UpdateVirtualSCPhyDataRatesToDefaultValuesCompleted As UpdateVirtualSCPhyDataRatesToDefaultValuesCompletedEventHandler
    
End Class
