Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetCLIInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetCLIInterfaceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetCertificateUsageCompletedEventHandler(ByVal sender As Object, ByVal e As GetCertificateUsageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetCertificatesIDsCompletedEventHandler(ByVal sender As Object, ByVal e As GetCertificatesIDsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetClientStationSecurityAllowAnyIPCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientStationSecurityAllowAnyIPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetClientStationSecurityCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientStationSecurityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetClientStationSecurityHttpProxyCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientStationSecurityHttpProxyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetClientStationSecuritySmtpProxyCompletedEventHandler(ByVal sender As Object, ByVal e As GetClientStationSecuritySmtpProxyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPAuthenticationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPClientDataTunnelCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPClientDataTunnelCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPFileAuthenticationListCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPFileAuthenticationListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPLimitCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPLimitCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPLocalAuthenticationListCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPLocalAuthenticationListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPProvisioningCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPProvisioningCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledAPRADIUSAuthenticationListCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledAPRADIUSAuthenticationListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetControlledOperationalModeStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetControlledOperationalModeStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetCoordinatedModeConfigRevisionCompletedEventHandler(ByVal sender As Object, ByVal e As GetCoordinatedModeConfigRevisionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetCountryCodeCompletedEventHandler(ByVal sender As Object, ByVal e As GetCountryCodeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPClientInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPClientInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPFixedLeasesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPFixedLeasesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPLeasesStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPLeasesStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPRelayCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPRelayCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPRelayInternetPortExtensionStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPRelayInternetPortExtensionStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPRelayRequestListenCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPRelayRequestListenCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPServerDiscoveryAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPServerDiscoveryAddressCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDHCPServerDiscoveryStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetDHCPServerDiscoveryStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDNSLogoutSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetDNSLogoutSettingsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDNSServersCompletedEventHandler(ByVal sender As Object, ByVal e As GetDNSServersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDWDSPossiblePeerListStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetDWDSPossiblePeerListStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDeviceDiscoveryInterfaceListCompletedEventHandler(ByVal sender As Object, ByVal e As GetDeviceDiscoveryInterfaceListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDeviceDiscoveryPriorityCompletedEventHandler(ByVal sender As Object, ByVal e As GetDeviceDiscoveryPriorityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDiscoveredSCDevicesCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscoveredSCDevicesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetDiscretePinStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetDiscretePinStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetEthernetAlternateIPCompletedEventHandler(ByVal sender As Object, ByVal e As GetEthernetAlternateIPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetEthernetDHCPClientIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetEthernetDHCPClientIdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetEthernetDiscoveryProtocolCompletedEventHandler(ByVal sender As Object, ByVal e As GetEthernetDiscoveryProtocolCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetEthernetIPAssignationModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetEthernetIPAssignationModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetEthernetNATCompletedEventHandler(ByVal sender As Object, ByVal e As GetEthernetNATCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetEthernetStaticAddrCompletedEventHandler(ByVal sender As Object, ByVal e As GetEthernetStaticAddrCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetFirewallModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetFirewallModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetFtpServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetFtpServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetGRECompletedEventHandler(ByVal sender As Object, ByVal e As GetGRECompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetGREListCompletedEventHandler(ByVal sender As Object, ByVal e As GetGREListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIGMPProxyCompletedEventHandler(ByVal sender As Object, ByVal e As GetIGMPProxyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPAddressAllocationModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPAddressAllocationModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPGatewayListCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPGatewayListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPQosProfileCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPQosProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPQosProfileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPQosProfileListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPQosProfileUniqueIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPQosProfileUniqueIdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPRouteListCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPRouteListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPSECAuthenticationModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPSECAuthenticationModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPSECPeerInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPSECPeerInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPSECPolicyCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPSECPolicyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPSECSecurityInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPSECSecurityInfoCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIPSECVLANMappingCompletedEventHandler(ByVal sender As Object, ByVal e As GetIPSECVLANMappingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetInterfaceStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetInterfaceStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetIperfServerStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetIperfServerStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetL2TPServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetL2TPServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLEDsOperatingModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetLEDsOperatingModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgent802dot3StateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgent802dot3StateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentBasicTLVsStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentBasicTLVsStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentManagementIPAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentManagementIPAddressCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentPortDescriptionStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentPortDescriptionStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentRxStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentRxStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentSystemCapabilitiesStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentSystemCapabilitiesStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentSystemDescriptionStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentSystemDescriptionStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentSystemNameStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentSystemNameStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPAgentTxStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPAgentTxStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPDynamicNameRefreshTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPDynamicNameRefreshTimeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPDynamicNameStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPDynamicNameStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPDynamicNameUserStringCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPDynamicNameUserStringCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPFastStartCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPFastStartCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPHoldtimeMultiplierCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPHoldtimeMultiplierCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPProcessStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPProcessStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLLDPRefreshIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As GetLLDPRefreshIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLanPortIEEE8021XCompletedEventHandler(ByVal sender As Object, ByVal e As GetLanPortIEEE8021XCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLastAuthenticatedTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetLastAuthenticatedTimeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLicenseListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLicenseListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLinkSettingCompletedEventHandler(ByVal sender As Object, ByVal e As GetLinkSettingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigAccessListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigConfigFileURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigConfigFileURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigCustomPagesURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigCustomPagesURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDNATServerListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDNATServerListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserAccountingInterimUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserAccountingInterimUpdateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserBandwidthLevelCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserBandwidthLevelCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserMaxRatesCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserMaxRatesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserOneToOneNATCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserOneToOneNATCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserQuotaCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserQuotaCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserSMTPServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserSMTPServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserTimeoutsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserTimeoutsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserURLsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserURLsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserUseAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserUseAccessListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDefaultUserUsePublicIPSubnetCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDefaultUserUsePublicIPSubnetCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigDnatServerStatusURLsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigDnatServerStatusURLsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigExternalURLsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigExternalURLsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigHTTPProxyUpstreamCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigHTTPProxyUpstreamCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigIPASSLoginURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigIPASSLoginURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigInternalPagesURLsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigInternalPagesURLsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigMACAddressAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigMACAddressAccessListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigNOCAuthenticationCertificateURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigNOCAuthenticationCertificateURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigRedirectPageURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigRedirectPageURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigRedirectURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigRedirectURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigSSLCertificateURLCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigSSLCertificateURLCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigUHHIHeaderContentCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigUHHIHeaderContentCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigUseAccessListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigUseAccessListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigUseAccessListUnauthCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigUseAccessListUnauthCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigWebServerStatusURLsCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigWebServerStatusURLsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalConfigWispRoamingAccessProcedureCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalConfigWispRoamingAccessProcedureCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalLogCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfileAddressingTypeCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfileAddressingTypeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfileCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfileDynamicAddressingCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfileDynamicAddressingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfileListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfilePolicyManagerCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfilePolicyManagerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfilePortListCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfilePortListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalMeshProfileStaticAddressingCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalMeshProfileStaticAddressingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocalTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocalTimeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLocationConfigurationCompletedEventHandler(ByVal sender As Object, ByVal e As GetLocationConfigurationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetLogoutHtmlUserOnDiscoverCompletedEventHandler(ByVal sender As Object, ByVal e As GetLogoutHtmlUserOnDiscoverCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMACAuthTimeoutCompletedEventHandler(ByVal sender As Object, ByVal e As GetMACAuthTimeoutCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMACListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMACListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMACListListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMACListListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMACLockoutListCompletedEventHandler(ByVal sender As Object, ByVal e As GetMACLockoutListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetManagementConsoleCompletedEventHandler(ByVal sender As Object, ByVal e As GetManagementConsoleCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetManagementInterfaceAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetManagementInterfaceAccessCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetManagementInterfaceAddressRestrictionCompletedEventHandler(ByVal sender As Object, ByVal e As GetManagementInterfaceAddressRestrictionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetManagementInterfaceAuthorizedAccessCompletedEventHandler(ByVal sender As Object, ByVal e As GetManagementInterfaceAuthorizedAccessCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMaxConcurrentAuthenticatedStationsCompletedEventHandler(ByVal sender As Object, ByVal e As GetMaxConcurrentAuthenticatedStationsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMiltopeNumbersCompletedEventHandler(ByVal sender As Object, ByVal e As GetMiltopeNumbersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetMobilityControllerDiscoveryCompletedEventHandler(ByVal sender As Object, ByVal e As GetMobilityControllerDiscoveryCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNATStaticMappingCompletedEventHandler(ByVal sender As Object, ByVal e As GetNATStaticMappingCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNATStaticMappingListCompletedEventHandler(ByVal sender As Object, ByVal e As GetNATStaticMappingListCompletedEventArgs)
