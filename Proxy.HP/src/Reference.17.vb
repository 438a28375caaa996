' Declares the callback types for asynchronous calls to a SOAP service that manages controlled
' network devices, and one enumeration of device states. Each delegate is the signature of a
' handler that receives a sender and an event-args object once a call finishes. Delete, Execute
' and similar calls that return nothing use the plain AsyncCompletedEventArgs. Get calls use a
' dedicated CompletedEventArgs type per operation, which carries the returned data.
' ControlledNetworkDeviceState has no XmlEnum attributes, so XmlSerializer writes and reads each
' member's name as its wire text. Renaming or reordering-by-name a member therefore changes what
' is sent or accepted.
Option Strict On
Option Explicit On


''' <summary>
''' Handlers of this shape get no result value. The only outcome they see is on the standard
''' AsyncCompletedEventArgs: Error holds the exception if the call failed, Cancelled is set if it
''' was cancelled, and UserState returns the token passed when the call was started. A handler
''' should check Error and Cancelled before treating the operation as done. UserState is the way to
''' match a completion to its request when several calls are in flight.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllProvisioningServiceIPAddressesCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllRadioDisabledChannelsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllSwitchPortMACFilterListsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteAllVirtualSCBindingsCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteGroupCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteL3MobilitySubnetCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteLocalMeshIPQoSProfileCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteNetworkAssignationCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteProvisioningInterfaceConnectivityModeCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteProvisioningServiceDNSNameCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteProvisioningServiceIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteRadioDisabledChannelCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteSwitchPortMACFilterListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkDeleteVirtualSCBindingCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://www.procurve_mobility_msm.com/SOAP/API/1.7/"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1"), _
 System.SerializableAttribute()> _
Public Enum ControlledNetworkDeviceState

    '''<remarks/>
    All_States

    '''<remarks/>
    Unsynchronized

    '''<remarks/>
    Synchronized

    '''<remarks/>
    Not_Authorized

    '''<remarks/>
    Suspicious_Device

    '''<remarks/>
    Wrong_Product
End Enum

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteActionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteActionOnAPListCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteRemoveAndRediscoverCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteResetRadioCountersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteResetVirtualSCWirelessCountersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteResetWirelessAssociatedClientCountersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteSystemActionCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkExecuteWaitAPStateCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetAPCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetAPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetAPLogCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetAPLogCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetAPLogInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetAPLogInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetBridgeSpanningTreeProtocolCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetBridgeSpanningTreeProtocolCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetBridgeSpanningTreeProtocolInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetConfiguredAPListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetConfiguredAPListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetDiscoveredAPStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetDiscoveredAPStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetFilteredAPListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetFilteredAPListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetGroupListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetGroupListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetInterfaceStatusCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetInterfaceStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetIperfServerStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetIperfServerStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetL3MobilitySubnetListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetL3MobilitySubnetListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetL3MobilitySubnetListInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetL3MobilitySubnetListInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLEDsOperatingModeCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLEDsOperatingModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLEDsOperatingModeInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLEDsOperatingModeInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLLDPInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLLDPInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLLDPMEDSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLLDPMEDSettingsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLLDPSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLLDPSettingsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshIPQoSCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshIPQoSCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshIPQoSInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshIPQoSInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshIPQoSProfileListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshIPQoSProfileListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshProfileCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshProfileInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshProfileInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshProvisioningProfileCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshProvisioningProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetLocalMeshProvisioningProfileInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetNetworkAssignationListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetNetworkAssignationListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetNetworkAssignationListInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetNetworkAssignationListInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningDiscoveryInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningDiscoveryInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningDiscoveryStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningDiscoveryStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningDomainNameCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningDomainNameCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningIEEE8021XCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningIEEE8021XCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningInterfaceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningInterfaceConnectivityModeListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningInterfaceInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningInterfaceInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningInterfaceStaticIPCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningInterfaceStaticIPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningLocalMeshRadioConfigurationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningLocalMeshSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningLocalMeshSettingsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningServiceDNSNameCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningServiceDNSNameCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningServiceDNSServersCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningServiceDNSServersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningServiceDNSStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningServiceDNSStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningServiceIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningServiceIPAddressCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetProvisioningServiceIPStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetProvisioningServiceIPStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRADIUSNASIdCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRADIUSNASIdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRADIUSNASIdInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRADIUSNASIdInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioAPDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioAPDistanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioAckDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioAckDistanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioAntennaGainCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioAntennaGainCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioAntennaSelectionCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioAntennaSelectionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioAutoChannelIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioAutoChannelIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioAutoChannelTimeOfDayCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioAutoChannelTimeOfDayCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioBeaconIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioBeaconIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioChannelAndModeCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioChannelAndModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioChannelExtensionCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioChannelExtensionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioChannelWidthCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioChannelWidthCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioDisabledChannelListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioDisabledChannelListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioGuardIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioGuardIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioMIMOAntennaModeCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioMIMOAntennaModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioMaximumClientsCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioMaximumClientsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioMultiCastTxRateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioMultiCastTxRateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioMulticastModulationCodingSchemeCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioMulticastModulationCodingSchemeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioPowerControlCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioPowerControlCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioRTSThresholdCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioRTSThresholdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioSpectralinkViewStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioSpectralinkViewStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetRadioStationDetectionStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetRadioStationDetectionStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSecurity8021XCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSecurity8021XCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSecurity8021XInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSecurity8021XInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSensorCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSensorCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSensorInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSensorInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetServiceAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetServiceAvailabilityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetServiceAvailabilityInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetServiceAvailabilityInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPort8021XStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPort8021XStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortEgressRateLimitingCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortEgressRateLimitingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortEgressVLANTaggingCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortEgressVLANTaggingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortFlowControlCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortFlowControlCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortIngressRateLimitingCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortIngressRateLimitingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortInheritanceCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortInheritanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortMACFilterListCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortMACFilterListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortMACFilterStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortMACFilterStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortPowerForwardingCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortPowerForwardingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortPowerLimitCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortPowerLimitCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortQosDefaultPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortQosDefaultPriorityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortQosLookupSchemeCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortQosLookupSchemeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortQuarantineVLANCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortQuarantineVLANCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortRADIUSMACAuthenticationStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortServiceAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortServiceAvailabilityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub ControlledNetworkGetSwitchPortUseVSCStateCompletedEventHandler(ByVal sender As Object, ByVal e As ControlledNetworkGetSwitchPortUseVSCStateCompletedEventArgs)
