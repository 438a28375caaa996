' Declares handler signatures, one delegate per remote operation, for the completion callbacks of
' an asynchronous SOAP client built on System.Web.Services.Protocols. Every delegate has the same
' shape: a sender typed as Object and an event-argument object whose type is specific to that
' operation, so a handler for one operation cannot be attached to another. The delegates keep no
' state and impose no call order. They only fix the contract that completion events and their
' subscribers must agree on. Option Strict Off permits late binding and implicit narrowing
' conversions anywhere in this file, while Option Explicit On still requires every variable to be
' declared.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' GeneratedCodeAttribute names the wsdl tool as the code's producer, which lets analyzers and
''' code-coverage tools treat the declaration as generated rather than hand-written. A handler must
''' take exactly two parameters, ByVal sender As Object and ByVal e As
''' GetNOCAuthenticationModeCompletedEventArgs, to be assignable to this delegate. The same
''' two-parameter pattern holds for every delegate that follows. If an operation or its argument
''' type is renamed, the delegate name, the argument type and every subscriber must change together,
''' or handler wiring fails to compile.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNOCAuthenticationModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetNOCAuthenticationModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNOCReplyMessageStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetNOCReplyMessageStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNetworkProfileCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNetworkProfileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkProfileListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetNetworkTraceSettingsCompletedEventHandler(ByVal sender As Object, ByVal e As GetNetworkTraceSettingsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPPPOECompletedEventHandler(ByVal sender As Object, ByVal e As GetPPPOECompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPPTPClientCompletedEventHandler(ByVal sender As Object, ByVal e As GetPPTPClientCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPPTPServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetPPTPServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPaymentServiceCompletedEventHandler(ByVal sender As Object, ByVal e As GetPaymentServiceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPersistentGREIPRouteListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersistentGREIPRouteListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPersistentInformationBackupPeriodCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersistentInformationBackupPeriodCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPersistentInformationBackupStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersistentInformationBackupStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPersistentPPTPIPRouteListCompletedEventHandler(ByVal sender As Object, ByVal e As GetPersistentPPTPIPRouteListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPlaceHolderURLEncodingModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetPlaceHolderURLEncodingModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPortDataRateLevelCompletedEventHandler(ByVal sender As Object, ByVal e As GetPortDataRateLevelCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPortDataRateLimitCompletedEventHandler(ByVal sender As Object, ByVal e As GetPortDataRateLimitCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPortMACAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetPortMACAddressCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPresentLocalWelcomePageCompletedEventHandler(ByVal sender As Object, ByVal e As GetPresentLocalWelcomePageCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningDNSDomainCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningDNSDomainCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningDiscoveryStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningDiscoveryStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningIEEE8021XCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningIEEE8021XCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningInterfaceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningInterfaceStaticIPCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningInterfaceStaticIPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningServiceDNSNameStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningServiceDNSNameStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetProvisioningServiceIPStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetProvisioningServiceIPStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPublicAccessWebSiteOptionsCompletedEventHandler(ByVal sender As Object, ByVal e As GetPublicAccessWebSiteOptionsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetPublicIPSubnetStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetPublicIPSubnetStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSAuthenticationRealmCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSAuthenticationRealmCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSCalledStationIdPortCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSCalledStationIdPortCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSProfileCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSProfileListCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSProfileListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSProfileServerCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSProfileServerCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSProfileUniqueIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSProfileUniqueIdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerAllowedAuthenticationMethodCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerAllowedAuthenticationMethodCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerClientAuthorizationListCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerClientAuthorizationListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerClientAuthorizationStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerClientAuthorizationStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerClientStatisticsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerClientStatisticsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerDefaultSecretCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerDefaultSecretCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerDefaultSecretStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerDefaultSecretStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerProxyAccountingSessionNumberCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerProxyAccountingSessionNumberCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerProxyDetectSSIDFromNASIdStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRADIUSServerTotalStatisticsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRADIUSServerTotalStatisticsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRFIdentificationCompletedEventHandler(ByVal sender As Object, ByVal e As GetRFIdentificationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRIPCompletedEventHandler(ByVal sender As Object, ByVal e As GetRIPCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioAPDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioAPDistanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioAckDistanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioAckDistanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioAntennaGainCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioAntennaGainCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioAntennaSelectionCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioAntennaSelectionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioAutoChannelIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioAutoChannelIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioAutoChannelTimeOfDayCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioAutoChannelTimeOfDayCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioBeaconIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioBeaconIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioChannelAndModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioChannelAndModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioChannelCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioChannelCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioChannelExtensionCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioChannelExtensionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioChannelWidthCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioChannelWidthCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioDisabledChannelsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioDisabledChannelsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioFastRoamingDeltaThresholdCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioFastRoamingDeltaThresholdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioFastRoamingThresholdCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioFastRoamingThresholdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioFastRoamingThresholdCountCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioFastRoamingThresholdCountCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioFastScanChannelDelayCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioFastScanChannelDelayCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioGuardIntervalCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioGuardIntervalCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioMIMOAntennaModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioMIMOAntennaModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioMaximumClientsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioMaximumClientsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioMinimumRSSIThresholdCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioMinimumRSSIThresholdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioModeCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioModeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioMultiCastTxRateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioMultiCastTxRateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioMulticastModulationCodingSchemeCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioMulticastModulationCodingSchemeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioPowerControlCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioPowerControlCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioProfileCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioRTSThresholdCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioRTSThresholdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioRestrictedChannelsCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioRestrictedChannelsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioRoamingPersistanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioRoamingPersistanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioScanChannelDelayCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioScanChannelDelayCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioSpectralinkViewStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioSpectralinkViewStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRadioStationDetectionStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRadioStationDetectionStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRedirectToAdsFrameCompletedEventHandler(ByVal sender As Object, ByVal e As GetRedirectToAdsFrameCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRememberAndAutoReauthenticateStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetRememberAndAutoReauthenticateStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRemoteLogCompletedEventHandler(ByVal sender As Object, ByVal e As GetRemoteLogCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetRemoteLogListCompletedEventHandler(ByVal sender As Object, ByVal e As GetRemoteLogListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPAgentInterfacePortCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPAgentInterfacePortCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPAgentInterfaceProtocolVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPAgentInterfaceProtocolVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPAgentInterfaceStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPAgentInterfaceStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPInterfaceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapAuthenticationCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapAuthenticationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapBillingRecordsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapBillingRecordsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapClientEventCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapClientEventCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapDestinationCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapDestinationCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapDestinationListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapDestinationListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapDeviceManagementCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapDeviceManagementCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapEquipmentCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapEquipmentCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapHeartbeatCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapHeartbeatCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapInterfaceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapMaintenanceCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapMaintenanceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapSatelliteCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapSatelliteCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapServiceControllerManagementCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapServiceControllerManagementCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapSyslogCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapSyslogCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPTrapWirelessCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPTrapWirelessCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPUserCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPUserCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSNMPUserListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSNMPUserListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSOAPInterfaceCompletedEventHandler(ByVal sender As Object, ByVal e As GetSOAPInterfaceCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSOAPVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetSOAPVersionCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSatelliteListStatusCompletedEventHandler(ByVal sender As Object, ByVal e As GetSatelliteListStatusCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetScheduledFirmwareUpdateCompletedEventHandler(ByVal sender As Object, ByVal e As GetScheduledFirmwareUpdateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSecurity8021XCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurity8021XCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSecurityAuthCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecurityAuthCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSecuritySensorCompletedEventHandler(ByVal sender As Object, ByVal e As GetSecuritySensorCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSelectedAuthenticatedUsersCompletedEventHandler(ByVal sender As Object, ByVal e As GetSelectedAuthenticatedUsersCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSensorCompletedEventHandler(ByVal sender As Object, ByVal e As GetSensorCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSerialPortCompletedEventHandler(ByVal sender As Object, ByVal e As GetSerialPortCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetServiceAvailabilityCompletedEventHandler(ByVal sender As Object, ByVal e As GetServiceAvailabilityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowAgentCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowAgentCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowControllerStatsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowControllerStatsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowCounterTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowCounterTableRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowDeviceStatsCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowDeviceStatsCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowGlobalIfIndexesCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowGlobalIfIndexesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowReceiverTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowReceiverTableRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSflowSamplingTableRowCompletedEventHandler(ByVal sender As Object, ByVal e As GetSflowSamplingTableRowCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfileCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfileCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfileEAPMethodCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfileEAPMethodCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfileIPQosProfilesCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfileIPQosProfilesCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfilePSKKeyCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfilePSKKeyCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfileSecurityCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfileSecurityCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfileWEPEncryptionKeysCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfileWEPEncryptionKeysCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfileWirelessQoSCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfileWirelessQoSCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetStationProfilesListCompletedEventHandler(ByVal sender As Object, ByVal e As GetStationProfilesListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanBandwidthLevelAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanBandwidthLevelAttributeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanBooleanAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanBooleanAttributeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanIntAttributeCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanIntAttributeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanListCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanListCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanOnlineTimeCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanOnlineTimeCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanOnlineTimeStateCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanOnlineTimeStateCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanUniqueIdCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanUniqueIdCompletedEventArgs)

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("wsdl", "4.0.30319.1")>  _
Public Delegate Sub GetSubscriptionPlanValidityPeriodBetweenCompletedEventHandler(ByVal sender As Object, ByVal e As GetSubscriptionPlanValidityPeriodBetweenCompletedEventArgs)
