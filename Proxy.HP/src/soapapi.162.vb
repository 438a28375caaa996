Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


Partial Public Class soapapi
    
    ''' <summary>
    ''' Callbacks of the asynchronous operations whose pieces declare none: each ...Async call
    ''' creates its callback here on first use and hands it to InvokeAsync.
    ''' </summary>
    Private AddAccountProfileCustomAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Like every field in this class, this is a Private instance field with no initializer. It
    ''' reads Nothing on each new instance until this class's own code assigns a delegate to it.
    ''' Nothing here is Shared, so a second instance of the class keeps its own separate value in
    ''' every one of these fields.
    ''' </summary>
    Private AddAccountProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' SendOrPostCallback is the framework delegate for a method that takes one Object state
    ''' argument and returns nothing. It is the same type that SynchronizationContext.Post and Send
    ''' accept, so any method with that shape can be stored in one of these fields.
    ''' </summary>
    Private AddActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Each name is an operation name followed by OperationCompleted. Visual Basic rejects two
    ''' members with the same name in one class, even across its Partial declarations. As a result,
    ''' each operation name can own at most one such field, and adding one twice fails at compile
    ''' time instead of at run time.
    ''' </summary>
    Private AddActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddCertificateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The declaration order is ordinal, not case-insensitive. AddDWDSIPQoSProfile comes before
    ''' AddDeviceDiscoveryInterface because 'W' (code 87) sorts before 'e' (code 101). None of these
    ''' fields has an initializer, so declaration order has no effect at run time. A new field can
    ''' go anywhere, but keeping this order makes a duplicate name easy to spot.
    ''' </summary>
    Private AddDWDSIPQoSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddDeviceDiscoveryInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' AddL3MobilitySubnet and ControlledNetworkAddL3MobilitySubnet, further down, are two distinct
    ''' fields. Assigning one leaves the other Nothing, so code that handles both operations has to
    ''' set each field on its own.
    ''' </summary>
    Private AddL3MobilitySubnetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddLocalConfigAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddLocalConfigDNATServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddLocalMeshProfileDynamicPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddMACListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddMACLockoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddManagementInterfaceAddressRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddManagementInterfaceAuthorizedAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddNATStaticMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddPersistentGREIPRouteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddPersistentPPTPIPRouteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddProvisioningDNSServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddProvisioningInterfaceConnectivityModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddProvisioningServiceDNSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddProvisioningServiceIPAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddRADIUSAuthenticationRealmOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddRADIUSServerClientAuthorizationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddRadioDisabledChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddRadioRestrictedChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSNMPTrapDestinationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSNMPUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSflowGlobalIndexTableRowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSubscriptionPlanOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddSwitchPortMACFilterListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddTeamMemberInternalOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' AddTeamMemberInternal sorts just before AddTeamMember because, after the shared stem, 'I'
    ''' (code 73) comes before the 'O' of OperationCompleted (code 79). A name that extends another
    ''' stem therefore always lands next to it whenever its next letter is below 'O'.
    ''' </summary>
    Private AddTeamMemberOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddUserAccountAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddUserAccountAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The same ordinal rule places plain AddUserAccount after the four AddUserAccount restriction
    ''' fields, because each of those continues with 'A' or 'N', both below 'O'.
    ''' </summary>
    Private AddUserAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVirtualSCIPFilterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVirtualSCIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVirtualSCIngressMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVirtualSCLocalUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private AddVirtualSCMACFilterOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' AddVirtualSC follows AddVirtualSCIPFilter through AddVirtualSCMACFilter for the same reason.
    ''' 'I', 'L' and 'M' all sort before the 'O' that starts the suffix, so the bare stem ends its
    ''' run of related names.
    ''' </summary>
    Private AddVirtualSCOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This begins the run of ControlledNetwork-prefixed fields. Many of them share a stem with an
    ''' unprefixed field elsewhere in the class, such as ControlledNetworkAddRadioDisabledChannel
    ''' and AddRadioDisabledChannel. The two fields of such a pair are independent storage, and a
    ''' delegate placed in one is never visible through the other.
    ''' </summary>
    Private ControlledNetworkAddAPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkAddGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkAddL3MobilitySubnetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkAddLocalMeshIPQoSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkAddProvisioningServiceIPAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkAddRadioDisabledChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ControlledNetworkDeleteAP and ControlledNetworkDeleteAllAPs, two lines below, are separate
    ''' fields with separate values. A caller that completes one operation does not populate the
    ''' other's field.
    ''' </summary>
    Private ControlledNetworkDeleteAPOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' In ordinal order, 'l' (code 108) of "All" sorts after 'P' (code 80) of "AP". That is why
    ''' ControlledNetworkDeleteAllAPs follows ControlledNetworkDeleteAP, and it also explains the
    ''' position of the other DeleteAll names after their shorter siblings.
    ''' </summary>
    Private ControlledNetworkDeleteAllAPsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllGroupsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllL3MobilitySubnetsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllLocalMeshIPQoSProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllNetworkAssignationsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllProvisioningServiceDNSNamesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteAllProvisioningServiceIPAddressesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteL3MobilitySubnetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteLocalMeshIPQoSProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteProvisioningServiceDNSNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkDeleteProvisioningServiceIPAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ControlledNetworkExecuteResetRadioCounters has an unprefixed counterpart,
    ''' ExecuteResetRadioCounters, further down. The two fields never share a delegate unless code
    ''' explicitly assigns the same instance to both.
    ''' </summary>
    Private ControlledNetworkExecuteResetRadioCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkExecuteResetVirtualSCWirelessCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkExecuteResetWirelessAssociatedClientCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkExecuteResetWirelessAssociatedClientRateCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ControlledNetworkGetGroupList stands alongside ControlledNetworkAddGroup,
    ''' ControlledNetworkDeleteGroup, ControlledNetworkDeleteAllGroups and
    ''' ControlledNetworkUpdateGroup. Each has its own field, and this class declares nothing that
    ''' links their values or enforces an order among them.
    ''' </summary>
    Private ControlledNetworkGetGroupListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetIperfServerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetL3MobilitySubnetListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLEDsOperatingModeInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLEDsOperatingModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLocalMeshIPQoSInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLocalMeshIPQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLocalMeshIPQoSProfileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLocalMeshProvisioningProfileInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetLocalMeshProvisioningProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetNetworkAssignationListInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetNetworkAssignationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetProvisioningInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetProvisioningServiceDNSNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetProvisioningServiceDNSServersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetProvisioningServiceIPAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRADIUSNASIdInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRADIUSNASIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioAPDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioAntennaGainOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioAntennaSelectionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioAutoChannelIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioAutoChannelTimeOfDayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioBeaconIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioChannelAndModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioChannelExtensionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioChannelWidthOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioGuardIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioMultiCastTxRateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioMulticastModulationCodingSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioRTSThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioSpectralinkViewStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetRadioStationDetectionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortDynamicVLANAssignmentStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortFlowControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortIngressRateLimitingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortIngressRateLimitingTrafficTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortPowerForwardingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetSwitchPortVLANModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetVLANBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkGetWirelessIGMPSnoopingHelpersInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkResetLocalMeshProfileStatesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ControlledNetworkUpdateAPGroup sorts before ControlledNetworkUpdateAP because 'G' (code 71)
    ''' precedes the 'O' of the suffix. This is the same extension rule that orders the Add fields.
    ''' </summary>
    Private ControlledNetworkUpdateAPGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateAPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateIperfServerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateL3MobilitySubnetListInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLEDsOperatingModeInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLEDsOperatingModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLocalMeshIPQoSInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLocalMeshIPQoSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateLocalMeshProvisioningProfileInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateNetworkAssignationListInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateProvisioningInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateProvisioningInterfaceStaticIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateProvisioningServiceDNSServersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRADIUSNASIdInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioAPDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioAntennaGainOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioAntennaSelectionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioAutoChannelIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioAutoChannelTimeOfDayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioBeaconIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioChannelAndModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioChannelExtensionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioChannelWidthOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioGuardIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioMultiCastTxRateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioMulticastModulationCodingSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioRTSThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioSpectralinkViewStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateRadioStationDetectionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortFlowControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortInheritanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortMACFilterStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortPowerForwardingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ControlledNetworkUpdateSwitchPortVLANModeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This is the last ControlledNetwork-prefixed field. Any new field with that prefix belongs in
    ''' this run, and its exact slot is found by ordinal comparison with its neighbours.
    ''' </summary>
    Private ControlledNetworkUpdateVLANBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The Delete run starts here. Single-item deletes and the DeleteAll fields that begin a few
    ''' lines below are kept apart by name alone. For example, DeleteAccountProfile and
    ''' DeleteAllAccountProfiles are two fields that can hold different delegates, or one of them
    ''' can stay Nothing while the other is set.
    ''' </summary>
    Private DeleteAccountProfileCustomAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAccountProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteActiveDirectoryGroupAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteActiveDirectoryGroupAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The DeleteAll names sit together because "All" follows "Delete" directly in every one of
    ''' them. By ordinal order they come after DeleteAccountProfile and DeleteActiveDirectory
    ''' (lowercase 'c' is code 99, lowercase 'l' is code 108) and before DeleteCRLFromCA.
    ''' </summary>
    Private DeleteAllAccountProfileCustomAttributesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllAccountProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllActiveDirectoryGroupAccessControlledAccountProfileRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllActiveDirectoryGroupAccessControlledVirtualSCRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllDWDSIPQoSProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllDeviceDiscoveryInterfacesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllIPQosProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllManagementInterfaceAddressRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllManagementInterfaceAuthorizedAccessesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllNATStaticMappingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllPersistentGREIPRoutesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllProvisioningDNSServersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllProvisioningServiceDNSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllProvisioningServiceIPAddressesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllRADIUSServerClientAuthorizationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllSNMPTrapDestinationsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllSNMPUsersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllSubscriptionPlansOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllSubsectionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllSwitchPortMACFilterListsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllUserAccountAccessControlledAccountProfileRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllUserAccountAccessControlledVirtualSCRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllUserAccountNonAccessControlledAccountProfileRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllUserAccountNonAccessControlledVirtualSCRestrictionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllUserAccountsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllVirtualSCIPFiltersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllVirtualSCIPQosProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllVirtualSCIngressMappingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllVirtualSCMACFiltersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteAllVirtualSCsOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' DeleteCRLFromCA precedes DeleteCertificate because uppercase 'R' (code 82) sorts before
    ''' lowercase 'e' (code 101). The ordering is ordinal, not alphabetical.
    ''' </summary>
    Private DeleteCRLFromCAOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteCertificateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteDeviceDiscoveryInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteL3MobilitySubnetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteLocalConfigAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteLocalConfigDNATServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteLocalMeshProfileDynamicPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteMACLockoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteManagementInterfaceAddressRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteManagementInterfaceAuthorizedAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteNATStaticMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeletePPPOEOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeletePersistentGREIPRouteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeletePersistentPPTPIPRouteOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteRADIUSAuthenticationRealmOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteRADIUSServerClientAuthorizationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteRadioDisabledChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteRadioRestrictedChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSNMPTrapDestinationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSNMPUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSflowGlobalIndexOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSubscriptionPlanOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteSwitchPortMACFilterListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteUserAccountAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteUserAccountAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteUserAccountNonAccessControlledAccountProfileRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteUserAccountNonAccessControlledVirtualSCRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteUserAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVirtualSCIPFilterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVirtualSCIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVirtualSCIngressMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVirtualSCLocalUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVirtualSCMACFilterOperationCompleted As System.Threading.SendOrPostCallback
    
    Private DeleteVirtualSCOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The Execute run starts here. Pairs and trios such as ExecuteOpenGlobalTransaction,
    ''' ExecuteCloseGlobalTransaction and ExecuteResetGlobalTransaction each have their own field.
    ''' No declaration here relates them or requires one to be assigned before another.
    ''' </summary>
    Private ExecuteApplyRadioConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteBackupUserAccountsPersistentDataOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ExecuteBeginProvisioningConfiguration and ExecuteEndProvisioningConfiguration, five lines
    ''' below, are independent fields. Setting one does not set the other, and each starts as
    ''' Nothing.
    ''' </summary>
    Private ExecuteBeginProvisioningConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteCloseGlobalTransactionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteConfigurationResetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteControlledAPAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteControlledWirelessDisassociateClientOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteEndProvisioningConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteFactoryResetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteForceSecurityAuthOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ExecuteNOCLoginRequest, ExecuteNOCLogout and ExecuteNOCReauthentication are three separate
    ''' fields. Ordinal order puts LoginRequest before Logout because 'R' (code 82) precedes 'o'
    ''' (code 111).
    ''' </summary>
    Private ExecuteNOCLoginRequestOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteNOCLogoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteNOCReauthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteOpenGlobalTransactionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecutePPPOERestartOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteResetGlobalTransactionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteResetRadioCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteResetVirtualSCWirelessCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteResetWebContentFilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteResetWirelessAssociatedClientCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteResetWirelessAssociatedClientRateCountersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteStartSSHDebugSessionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' ExecuteSwitchOperationalModeKeepProvisioning sorts ahead of ExecuteSwitchOperationalMode
    ''' because 'K' (code 75) is below the 'O' of the suffix. The longer name therefore lands first
    ''' here.
    ''' </summary>
    Private ExecuteSwitchOperationalModeKeepProvisioningOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteSwitchOperationalModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteTeamJoinOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteTeamReleaseOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteToggleControlledAPDiscoveryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteUpdateServicesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteUserAccountLogoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteUserAccountRenewPlanOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ExecuteWirelessDisassociateClientOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Get8021xCertificatesNames opens the Get run because the digit '8' (code 56) sorts before
    ''' every letter. For the same reason, names with a digit right after the verb come first in
    ''' their group.
    ''' </summary>
    Private Get8021xCertificatesNamesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAPCertificateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccessControllerAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccessControllerPortsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccessControllerSSLv2LoginOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The field's type is SendOrPostCallback, so it holds only a delegate reference and never the
    ''' value the operation's name refers to. The same holds for GetRADIUSServerDefaultSecret and
    ''' the other secret- or key-named fields.
    ''' </summary>
    Private GetAccessControllerSecretOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccessControllerSecureLoginOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccessControllerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccessControllerStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccountProfileAccessControlStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccountProfileCustomAttributeListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccountProfileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccountProfileTerminationActionAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAccountProfileUniqueIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupAccessControlledAccountProfileRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupAccessControlledVirtualSCRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupNonAccessControlledAccountProfileRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupNonAccessControlledVirtualSCRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' GetActiveDirectoryGroup comes after the longer GetActiveDirectoryGroup restriction and list
    ''' names that continue with 'A', 'L' or 'N'. It precedes GetActiveDirectoryGroupPriorityList,
    ''' because 'P' (code 80) is above the 'O' of the suffix.
    ''' </summary>
    Private GetActiveDirectoryGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetActiveDirectoryGroupPriorityListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAdminAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAdsPresentationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAuthorizeNetPaymentServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetAutomationHTTPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCertificateUsageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCertificatesIDsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetClientStationSecurityAllowAnyIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetClientStationSecurityHttpProxyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetClientStationSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetClientStationSecuritySmtpProxyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPClientDataTunnelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPFileAuthenticationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPLocalAuthenticationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPProvisioningOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledAPRADIUSAuthenticationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetControlledOperationalModeStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCoordinatedModeConfigRevisionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetCountryCodeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDeviceDiscoveryInterfaceListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDeviceDiscoveryPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetDiscoveredSCDevicesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetEthernetIPAssignationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetFirewallModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIGMPProxyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIPGatewayListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIPQosProfileListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIPQosProfileOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIPQosProfileUniqueIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIPRouteListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetIperfServerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLEDsOperatingModeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Within the LLDP Get names, GetLLDPAgent802dot3State comes first among the Agent names
    ''' because the digit '8' sorts before the letters that start the other Agent suffixes.
    ''' </summary>
    Private GetLLDPAgent802dot3StateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentBasicTLVsStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentManagementIPAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentPortDescriptionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentRxStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentSystemCapabilitiesStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentSystemDescriptionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentSystemNameStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPAgentTxStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPDynamicNameRefreshTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPDynamicNameStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPDynamicNameUserStringOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPFastStartCountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPHoldtimeMultiplierOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPProcessStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLLDPRefreshIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLastAuthenticatedTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigCustomPagesURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDNATServerListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserBandwidthLevelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserMaxRatesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserOneToOneNATOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserQuotaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserSMTPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserTimeoutsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigExternalURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigIPASSLoginURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigInternalPagesURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigMACAddressAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigNOCAuthenticationCertificateURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigRedirectPageURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigRedirectURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigUHHIHeaderContentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigUseAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalConfigWispRoamingAccessProcedureOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalMeshProfileAddressingTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalMeshProfileDynamicAddressingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocalMeshProfilePortListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetLocationConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetMACAuthTimeoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetMACLockoutListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetManagementInterfaceAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetManagementInterfaceAddressRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetManagementInterfaceAuthorizedAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetMaxConcurrentAuthenticatedStationsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetMobilityControllerDiscoveryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNATStaticMappingListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNATStaticMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNOCAuthenticationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetNOCReplyMessageStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPPPOEOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPaymentServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPersistentGREIPRouteListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPersistentPPTPIPRouteListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPlaceHolderURLEncodingModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPortMACAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningDNSDomainOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningDiscoveryStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningIEEE8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningInterfaceStaticIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningServiceDNSNameStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetProvisioningServiceIPStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPublicAccessWebSiteOptionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetPublicIPSubnetStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSAuthenticationRealmOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSCalledStationIdPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerClientAuthorizationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerClientAuthorizationStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerDefaultSecretOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerDefaultSecretStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRADIUSServerProxyAccountingSessionNumberOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRFIdentificationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioAPDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioAntennaGainOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioAutoChannelIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioBeaconIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioChannelExtensionOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' GetRadioChannel follows GetRadioChannelExtension because 'E' (code 69) sorts below the
    ''' suffix's 'O'. It precedes GetRadioChannelWidth, because 'W' (code 87) is above it.
    ''' </summary>
    Private GetRadioChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioChannelWidthOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioDisabledChannelsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioFastRoamingDeltaThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioFastRoamingThresholdCountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioFastRoamingThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioFastScanChannelDelayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioGuardIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioMIMOAntennaModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioMinimumRSSIThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioMulticastModulationCodingSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioRestrictedChannelsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioRoamingPersistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioScanChannelDelayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioSpectralinkViewStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRadioStationDetectionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRedirectToAdsFrameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetRememberAndAutoReauthenticateStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPAgentInterfacePortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPAgentInterfaceProtocolVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPAgentInterfaceStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPTrapAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPTrapDestinationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPTrapDestinationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPTrapInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPUserListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSNMPUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSOAPInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSOAPVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSecurityAuthOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSecuritySensorOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSensorOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetServiceAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetStationProfilePSKKeyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanBooleanAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanOnlineTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanOnlineTimeStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanUniqueIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanValidityPeriodBetweenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanValidityPeriodForOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanValidityPeriodFromOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanValidityPeriodMethodStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanValidityPeriodStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSubscriptionPlanValidityPeriodUntilOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetSystemInfoOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamConnectivityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamManagementInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamManagerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamMemberGRETunnelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetTeamMemberVLANStaticIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountAccessControlledAccountProfileRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountAccessControlledVirtualSCRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountChargeableUserIdentityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountIdleTimeoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountMaxConcurrentSessionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountNonAccessControlledAccountProfileRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountNonAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountNonAccessControlledVirtualSCRestrictionListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountReauthenticationPeriodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountStatusOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountUniqueIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountValidityMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountValidityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserAccountValiditySubscriptionPlanOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetUserTrackingSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSC8021XCalledStationIdContentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCAccessControlLocalNASIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCBroadcastOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCDisplay8021xSessionPageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCEgressMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCForceDataTunnelingStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCIPFiltersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCIPQosProfilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCIdentityStationsByIPOnlyStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCIngressMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCLocalUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCLocalUsersListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCMACAuthTimeoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCMACBasedCalledStationIdContentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCMACFiltersModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCMACFiltersOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCMaxAssociationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCPhyDataRateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCPublicForwardingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCRadioStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCRealmStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCUniqueIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCWirelessSecurityFilterCustomOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetVirtualSCWirelessToLANBridgingOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' GetWDS precedes GetWDSSecurityMode by the same rule: the bare stem's 'O' comes before 'S'
    ''' (code 83).
    ''' </summary>
    Private GetWDSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWDSSecurityModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerInactivityLogoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerLockingControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerLoginControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerOperatorLoginControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWEBServerSecurityPoliciesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWISPRoamingConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWebContentFilesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWirelessIGMPSnoopingHelpersStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWirelessStaticAddrOperationCompleted As System.Threading.SendOrPostCallback
    
    Private GetWorldPayPaymentServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' Remove8021xCertificateByName and ResetActiveDirectoryDefaultGroupNames sit between the Get
    ''' and Update runs because 'R' falls between 'G' and 'U'. Within that pair, "Rem" precedes
    ''' "Res" because 'm' (code 109) is below 's' (code 115).
    ''' </summary>
    Private Remove8021xCertificateByNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private ResetActiveDirectoryDefaultGroupNamesOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The Update run starts here. Many of its names match a Get field stem for stem, such as
    ''' GetAccessControllerAddress and this field. Each such pair is two unrelated fields, and
    ''' assigning the Update callback leaves the Get callback unchanged.
    ''' </summary>
    Private UpdateAccessControllerAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccessControllerPortsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccessControllerSSLv2LoginOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccessControllerSecretOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccessControllerSecureLoginOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccessControllerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccountProfileAccessControlStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccountProfileCustomAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAccountProfileNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActionIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActiveDirectoryGroupAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActiveDirectoryGroupNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActiveDirectoryGroupNonAccessControlledEgressInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActiveDirectoryGroupNonAccessControlledRestrictionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActiveDirectoryGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateActiveDirectoryGroupPushBackPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAdminAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAdminAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAdsPresentationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAuthorizeNetPaymentServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateAutomationHTTPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCRLInCAOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCertificateUsageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateClientStationSecurityAllowAnyIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateClientStationSecurityHttpProxyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateClientStationSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateClientStationSecuritySmtpProxyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPClientDataTunnelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPFileAuthenticationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPLocalAuthenticationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPProvisioningOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateControlledAPRADIUSAuthenticationListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCoordinatedModeConfigRevisionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateCountryCodeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDWDSGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDWDSProvisioningGroupOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateDeviceDiscoveryPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateEthernetIPAssignationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateFirewallModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateIGMPProxyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateIperfServerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLEDsOperatingModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgent802dot3StateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentBasicTLVsStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentManagementIPAddressOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentPortDescriptionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentRxStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentSystemCapabilitiesStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentSystemDescriptionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentSystemNameStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPAgentTxStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPDynamicNameRefreshTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPDynamicNameStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPDynamicNameUserStringOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPFastStartCountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPHoldtimeMultiplierOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' The LLDPMED Update names have no Get counterparts in this declaration list. Each is still an
    ''' ordinary field that starts as Nothing.
    ''' </summary>
    Private UpdateLLDPMEDCapabilitiesStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPMEDELINLocationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPMEDLocationStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPMEDNetworkPolicyStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPMEDPoEStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPOverLocalMeshStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPProcessStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLLDPRefreshIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigCustomPagesURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserAccountingInterimUpdateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserBandwidthLevelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserMaxRatesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserOneToOneNATOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserQuotaOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserSMTPServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserTimeoutsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigDefaultUserUsePublicIPSubnetOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigExternalURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigIPASSLoginURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigInternalPagesURLsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigNOCAuthenticationCertificateURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigRedirectPageURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigRedirectURLOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigUHHIHeaderContentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigUseAccessListOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalConfigWispRoamingAccessProcedureOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalMeshProfileAddressingTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' UpdateLocalMeshProfilePolicyManager and UpdateLocalMeshProfileStaticPort are separate fields
    ''' from UpdateLocalMeshProfileAddressingType just above. Each holds its own delegate.
    ''' </summary>
    Private UpdateLocalMeshProfilePolicyManagerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocalMeshProfileStaticPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateLocationConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateManagementInterfaceAccessOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateMaxConcurrentAuthenticatedStationsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateMobilityControllerDiscoveryOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateNOCAuthenticationModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateNOCReplyMessageStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateOperatorAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePPPOEOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePaymentServiceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePlaceHolderURLEncodingModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningCountryCodeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningDNSDomainOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningDWDSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningDiscoveryStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningIEEE8021XOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningInterfaceStaticIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningServiceDNSNameStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateProvisioningServiceIPStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePublicAccessWebSiteOptionsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdatePublicIPSubnetStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSAuthenticationRealmRegexStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSCalledStationIdPortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSServerClientAuthorizationStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSServerDefaultSecretOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSServerDefaultSecretStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRADIUSServerProxyAccountingSessionNumberOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRFIdentificationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioAPDistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioAntennaGainOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioAutoChannelIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioAutoChannelTimeOfDayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioBeaconIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioChannelExtensionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioChannelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioChannelWidthOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioFastRoamingDeltaThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioFastRoamingThresholdCountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioFastRoamingThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioFastScanChannelDelayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioGuardIntervalOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioMIMOAntennaModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioMinimumRSSIThresholdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioMulticastModulationCodingSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioRoamingPersistanceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioScanChannelDelayOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioSpectralinkViewStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRadioStationDetectionStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRedirectToAdsFrameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateRememberAndAutoReauthenticateStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPAgentInterfacePortOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPAgentInterfaceProtocolVersionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPAgentInterfaceStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPTrapAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPTrapDestinationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPTrapInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPUserNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSNMPUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSOAPInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSecurityAuthOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSecuritySensorOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSensorOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateServiceAvailabilityOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' UpdateSflowCounterTable sorts before UpdateSflow because 'C' (code 67) is below the suffix's
    ''' 'O'. The receiver and sampling table names follow UpdateSflow because 'R' and 'S' are above
    ''' 'O'.
    ''' </summary>
    Private UpdateSflowCounterTableOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSflowOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSflowReceiverTableOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSflowSamplingTableOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateStationProfilePSKKeyOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanBooleanAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanIntAttributeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanOnlineTimeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanOnlineTimeStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanValidityPeriodBetweenOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanValidityPeriodForOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanValidityPeriodFromOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanValidityPeriodMethodStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanValidityPeriodStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSubscriptionPlanValidityPeriodUntilOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' UpdateSwitchPort8021XState is the first SwitchPort Update field because the digit '8'
    ''' precedes every letter that follows "SwitchPort" in the other names.
    ''' </summary>
    Private UpdateSwitchPort8021XStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortDeviceAuthenticationRADIUSServerOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortDynamicVLANAssignmentStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortEgressRateLimitingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortEgressVLANTaggingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortFlowControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortIngressRateLimitingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortIngressRateLimitingTrafficTypeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortMACFilterStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortPowerForwardingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortPowerLimitOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortQosDefaultPriorityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortQosLookupSchemeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortQuarantineVLANOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortRADIUSMACAuthenticationStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortUseVSCStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateSwitchPortVLANModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamConnectivityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamManagementInterfaceOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamManagerStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamMemberGRETunnelOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateTeamMemberVLANStaticIPOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountChargeableUserIdentityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountIdleTimeoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountMaxConcurrentSessionOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountNameOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountReauthenticationPeriodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountValidityMethodOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountValidityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserAccountValiditySubscriptionPlanOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateUserTrackingSettingsOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVLANBridgeSpanningTreeProtocolOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSC8021XCalledStationIdContentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCAccessControlLocalNASIdOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCDisplay8021xSessionPageOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCEgressMappingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCForceDataTunnelingStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCHTMLRedirectOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCIdentityStationsByIPOnlyStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCL2FastAuthenticationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCLocalUserOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCMACAuthTimeoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCMACBasedCalledStationIdContentOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCMACFiltersModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCMaxAssociationOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' UpdateVirtualSC follows UpdateVirtualSCMaxAssociation ('M' is below 'O'). It precedes
    ''' UpdateVirtualSCPhyDataRate ('P' is above 'O'), which places the bare stem in the middle of
    ''' its run.
    ''' </summary>
    Private UpdateVirtualSCOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCPhyDataRateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' UpdateVirtualSCPhyDataRatesToDefaultValues follows UpdateVirtualSCPhyDataRate because
    ''' lowercase 's' (code 115) sorts above uppercase 'O'. The two are separate fields with
    ''' separate values.
    ''' </summary>
    Private UpdateVirtualSCPhyDataRatesToDefaultValuesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCPublicForwardingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCRadioStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCRealmStateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCUserRateOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateVirtualSCWirelessToLANBridgingOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWDSOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWDSSecurityModeOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWDSWepSecurityOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWEBServerAutoRefreshOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWEBServerInactivityLogoutOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWEBServerLockingControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWEBServerLoginControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWEBServerOperatorLoginControlOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWEBServerSecurityPoliciesOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWISPRoamingConfigurationOperationCompleted As System.Threading.SendOrPostCallback
    
    Private UpdateWirelessIGMPSnoopingHelpersStateOperationCompleted As System.Threading.SendOrPostCallback
    
    ''' <summary>
    ''' This is the last field. The class body declares only these SendOrPostCallback fields and no
    ''' method, constructor or property, so nothing in it reads or assigns any of them.
    ''' </summary>
    Private UpdateWorldPayPaymentServiceOperationCompleted As System.Threading.SendOrPostCallback
End Class
